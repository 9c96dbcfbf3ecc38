<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim 编号Label As System.Windows.Forms.Label
        Dim RqsjLabel As System.Windows.Forms.Label
        Dim TsxxLabel As System.Windows.Forms.Label
        Dim ZxmlLabel As System.Windows.Forms.Label
        Me.TabControl0 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.connectnetcheck = New System.Windows.Forms.CheckBox()
        Me.SilentStartCheckBox = New System.Windows.Forms.CheckBox()
        Me.HotKeyTextBox = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.RunInBackgroundButton = New System.Windows.Forms.Button()
        Me.LockScreenButton = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.inputunlockCheck = New System.Windows.Forms.CheckBox()
        Me.lockscmCheck = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.remotesvrcheck = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lmdbar = New System.Windows.Forms.TrackBar()
        Me.sysruncheck = New System.Windows.Forms.CheckBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.YcmlCheckBox = New System.Windows.Forms.CheckBox()
        Me.DdtxBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PclocksysDataSet = New pclock.pclocksysDataSet()
        Me.BindingNavigator2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.编号TextBox = New System.Windows.Forms.TextBox()
        Me.RqsjDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.TsxxTextBox = New System.Windows.Forms.TextBox()
        Me.ZxmlTextBox = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ts = New System.Windows.Forms.Button()
        Me.tsnr = New System.Windows.Forms.TextBox()
        Me.sjjg = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BlackProcessBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BlackProcessBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BlackProcessBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.BlackProcessDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ttimer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.MustrunlistBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MustrunlistDataGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewCheckBoxColumn3 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pbStatus = New System.Windows.Forms.ProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Textpass = New System.Windows.Forms.TextBox()
        Me.udog1 = New System.Windows.Forms.CheckBox()
        Me.btnChangeEncrypt = New System.Windows.Forms.Button()
        Me.txtDestinationEncrypt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnEncrypt = New System.Windows.Forms.Button()
        Me.txtConPassEncrypt = New System.Windows.Forms.TextBox()
        Me.txtPassEncrypt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnBrowseEncrypt = New System.Windows.Forms.Button()
        Me.txtFileToEncrypt = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.udog2 = New System.Windows.Forms.CheckBox()
        Me.btnChangeDecrypt = New System.Windows.Forms.Button()
        Me.txtDestinationDecrypt = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnDecrypt = New System.Windows.Forms.Button()
        Me.txtConPassDecrypt = New System.Windows.Forms.TextBox()
        Me.txtPassDecrypt = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnBrowseDecrypt = New System.Windows.Forms.Button()
        Me.txtFileToDecrypt = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.ThirdActionButton = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SecondInputTextBox = New System.Windows.Forms.TextBox()
        Me.FirstInputTextBox = New System.Windows.Forms.TextBox()
        Me.aboutme = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.txTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ddtxTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BlackProcessTableAdapter = New pclock.pclocksysDataSetTableAdapters.blackProcessTableAdapter()
        Me.TableAdapterManager = New pclock.pclocksysDataSetTableAdapters.TableAdapterManager()
        Me.DdtxTableAdapter = New pclock.pclocksysDataSetTableAdapters.ddtxTableAdapter()
        Me.MustrunlistTableAdapter = New pclock.pclocksysDataSetTableAdapters.mustrunlistTableAdapter()
        编号Label = New System.Windows.Forms.Label()
        RqsjLabel = New System.Windows.Forms.Label()
        TsxxLabel = New System.Windows.Forms.Label()
        ZxmlLabel = New System.Windows.Forms.Label()
        Me.TabControl0.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lmdbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.DdtxBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PclocksysDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.BlackProcessBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BlackProcessBindingNavigator.SuspendLayout()
        CType(Me.BlackProcessBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlackProcessDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        CType(Me.MustrunlistBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.MustrunlistDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '编号Label
        '
        编号Label.AutoSize = True
        编号Label.Location = New System.Drawing.Point(15, 17)
        编号Label.Name = "编号Label"
        编号Label.Size = New System.Drawing.Size(35, 12)
        编号Label.TabIndex = 0
        编号Label.Text = "编号:"
        '
        'RqsjLabel
        '
        RqsjLabel.AutoSize = True
        RqsjLabel.Location = New System.Drawing.Point(186, 17)
        RqsjLabel.Name = "RqsjLabel"
        RqsjLabel.Size = New System.Drawing.Size(119, 12)
        RqsjLabel.TabIndex = 2
        RqsjLabel.Text = "事件提醒时间点设置:"
        '
        'TsxxLabel
        '
        TsxxLabel.AutoSize = True
        TsxxLabel.Location = New System.Drawing.Point(15, 49)
        TsxxLabel.Name = "TsxxLabel"
        TsxxLabel.Size = New System.Drawing.Size(83, 12)
        TsxxLabel.TabIndex = 4
        TsxxLabel.Text = "到点提示信息:"
        '
        'ZxmlLabel
        '
        ZxmlLabel.AutoSize = True
        ZxmlLabel.Location = New System.Drawing.Point(15, 82)
        ZxmlLabel.Name = "ZxmlLabel"
        ZxmlLabel.Size = New System.Drawing.Size(83, 12)
        ZxmlLabel.TabIndex = 6
        ZxmlLabel.Text = "到点执行命令:"
        '
        'TabControl0
        '
        Me.TabControl0.Controls.Add(Me.TabPage3)
        Me.TabControl0.Controls.Add(Me.TabPage8)
        Me.TabControl0.Controls.Add(Me.TabPage1)
        Me.TabControl0.Controls.Add(Me.TabPage7)
        Me.TabControl0.Controls.Add(Me.TabPage4)
        Me.TabControl0.Controls.Add(Me.TabPage2)
        Me.TabControl0.Location = New System.Drawing.Point(-1, 92)
        Me.TabControl0.Name = "TabControl0"
        Me.TabControl0.SelectedIndex = 0
        Me.TabControl0.Size = New System.Drawing.Size(534, 242)
        Me.TabControl0.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Panel3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(526, 217)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "系统设定"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(24, 201)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(395, 12)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "您现在使用的是大众版MP2PC电脑卫士，部分功能被禁用，请购买标准版。"
        Me.Label19.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.connectnetcheck)
        Me.Panel3.Controls.Add(Me.SilentStartCheckBox)
        Me.Panel3.Controls.Add(Me.HotKeyTextBox)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.RunInBackgroundButton)
        Me.Panel3.Controls.Add(Me.LockScreenButton)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.inputunlockCheck)
        Me.Panel3.Controls.Add(Me.lockscmCheck)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.remotesvrcheck)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.lmdbar)
        Me.Panel3.Controls.Add(Me.sysruncheck)
        Me.Panel3.Location = New System.Drawing.Point(26, 29)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(468, 173)
        Me.Panel3.TabIndex = 0
        '
        'connectnetcheck
        '
        Me.connectnetcheck.AutoSize = True
        Me.connectnetcheck.Location = New System.Drawing.Point(270, 18)
        Me.connectnetcheck.Name = "connectnetcheck"
        Me.connectnetcheck.Size = New System.Drawing.Size(174, 16)
        Me.connectnetcheck.TabIndex = 0
        Me.connectnetcheck.Text = "禁止使用windows任务管理器"
        Me.connectnetcheck.UseVisualStyleBackColor = True
        '
        'SilentStartCheckBox
        '
        Me.SilentStartCheckBox.AutoSize = True
        Me.SilentStartCheckBox.Location = New System.Drawing.Point(146, 18)
        Me.SilentStartCheckBox.Name = "SilentStartCheckBox"
        Me.SilentStartCheckBox.Size = New System.Drawing.Size(72, 16)
        Me.SilentStartCheckBox.TabIndex = 15
        Me.SilentStartCheckBox.Text = "静默启动"
        Me.SilentStartCheckBox.UseVisualStyleBackColor = True
        '
        'HotKeyTextBox
        '
        Me.HotKeyTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.HotKeyTextBox.Location = New System.Drawing.Point(325, 42)
        Me.HotKeyTextBox.MaxLength = 1
        Me.HotKeyTextBox.Name = "HotKeyTextBox"
        Me.HotKeyTextBox.Size = New System.Drawing.Size(15, 21)
        Me.HotKeyTextBox.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(182, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 12)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "热键设置：Alt + Ctrl +"
        '
        'RunInBackgroundButton
        '
        Me.RunInBackgroundButton.Location = New System.Drawing.Point(266, 118)
        Me.RunInBackgroundButton.Name = "RunInBackgroundButton"
        Me.RunInBackgroundButton.Size = New System.Drawing.Size(77, 30)
        Me.RunInBackgroundButton.TabIndex = 12
        Me.RunInBackgroundButton.Text = "后台运行"
        Me.RunInBackgroundButton.UseVisualStyleBackColor = True
        Me.RunInBackgroundButton.Visible = False
        '
        'LockScreenButton
        '
        Me.LockScreenButton.Location = New System.Drawing.Point(183, 118)
        Me.LockScreenButton.Name = "LockScreenButton"
        Me.LockScreenButton.Size = New System.Drawing.Size(77, 30)
        Me.LockScreenButton.TabIndex = 11
        Me.LockScreenButton.Text = "立即锁屏"
        Me.LockScreenButton.UseVisualStyleBackColor = True
        Me.LockScreenButton.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.setup
        Me.PictureBox4.Location = New System.Drawing.Point(15, 67)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(51, 79)
        Me.PictureBox4.TabIndex = 1
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(82, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(17, 12)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "低"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(438, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "高"
        '
        'inputunlockCheck
        '
        Me.inputunlockCheck.AutoSize = True
        Me.inputunlockCheck.Location = New System.Drawing.Point(345, 44)
        Me.inputunlockCheck.Name = "inputunlockCheck"
        Me.inputunlockCheck.Size = New System.Drawing.Size(120, 16)
        Me.inputunlockCheck.TabIndex = 8
        Me.inputunlockCheck.Text = "允许输入密码解锁"
        Me.inputunlockCheck.UseVisualStyleBackColor = True
        Me.inputunlockCheck.Visible = False
        '
        'lockscmCheck
        '
        Me.lockscmCheck.AutoSize = True
        Me.lockscmCheck.Location = New System.Drawing.Point(15, 44)
        Me.lockscmCheck.Name = "lockscmCheck"
        Me.lockscmCheck.Size = New System.Drawing.Size(132, 16)
        Me.lockscmCheck.TabIndex = 7
        Me.lockscmCheck.Text = "拔掉电脑卫士后锁屏"
        Me.lockscmCheck.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(349, 118)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 30)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "保存设置"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(428, 145)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 28)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "添加"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'remotesvrcheck
        '
        Me.remotesvrcheck.AutoSize = True
        Me.remotesvrcheck.Location = New System.Drawing.Point(345, 18)
        Me.remotesvrcheck.Name = "remotesvrcheck"
        Me.remotesvrcheck.Size = New System.Drawing.Size(120, 16)
        Me.remotesvrcheck.TabIndex = 4
        Me.remotesvrcheck.Text = "远程桌面控制伺服"
        Me.remotesvrcheck.UseVisualStyleBackColor = True
        Me.remotesvrcheck.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(241, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "灵敏度"
        '
        'lmdbar
        '
        Me.lmdbar.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lmdbar.Location = New System.Drawing.Point(75, 67)
        Me.lmdbar.Maximum = 100
        Me.lmdbar.Minimum = 1
        Me.lmdbar.Name = "lmdbar"
        Me.lmdbar.Size = New System.Drawing.Size(380, 45)
        Me.lmdbar.TabIndex = 2
        Me.lmdbar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.lmdbar.Value = 1
        '
        'sysruncheck
        '
        Me.sysruncheck.AutoSize = True
        Me.sysruncheck.Location = New System.Drawing.Point(15, 18)
        Me.sysruncheck.Name = "sysruncheck"
        Me.sysruncheck.Size = New System.Drawing.Size(84, 16)
        Me.sysruncheck.TabIndex = 1
        Me.sysruncheck.Text = "随系统启动"
        Me.sysruncheck.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.Panel8)
        Me.TabPage8.Controls.Add(Me.Panel7)
        Me.TabPage8.Location = New System.Drawing.Point(4, 21)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(526, 217)
        Me.TabPage8.TabIndex = 5
        Me.TabPage8.Text = "事件提醒"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.YcmlCheckBox)
        Me.Panel8.Controls.Add(Me.BindingNavigator2)
        Me.Panel8.Controls.Add(编号Label)
        Me.Panel8.Controls.Add(Me.编号TextBox)
        Me.Panel8.Controls.Add(RqsjLabel)
        Me.Panel8.Controls.Add(Me.RqsjDateTimePicker)
        Me.Panel8.Controls.Add(TsxxLabel)
        Me.Panel8.Controls.Add(Me.TsxxTextBox)
        Me.Panel8.Controls.Add(ZxmlLabel)
        Me.Panel8.Controls.Add(Me.ZxmlTextBox)
        Me.Panel8.Location = New System.Drawing.Point(3, 56)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(514, 158)
        Me.Panel8.TabIndex = 1
        '
        'YcmlCheckBox
        '
        Me.YcmlCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.DdtxBindingSource, "ycml", True))
        Me.YcmlCheckBox.Location = New System.Drawing.Point(398, 79)
        Me.YcmlCheckBox.Name = "YcmlCheckBox"
        Me.YcmlCheckBox.Size = New System.Drawing.Size(78, 21)
        Me.YcmlCheckBox.TabIndex = 18
        Me.YcmlCheckBox.Text = "允许执行"
        Me.YcmlCheckBox.UseVisualStyleBackColor = True
        '
        'DdtxBindingSource
        '
        Me.DdtxBindingSource.DataMember = "ddtx"
        Me.DdtxBindingSource.DataSource = Me.PclocksysDataSet
        '
        'PclocksysDataSet
        '
        Me.PclocksysDataSet.DataSetName = "pclocksysDataSet"
        Me.PclocksysDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigator2
        '
        Me.BindingNavigator2.AddNewItem = Me.ToolStripButton8
        Me.BindingNavigator2.BindingSource = Me.DdtxBindingSource
        Me.BindingNavigator2.CountItem = Me.ToolStripLabel2
        Me.BindingNavigator2.DeleteItem = Me.ToolStripButton9
        Me.BindingNavigator2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripSeparator4, Me.ToolStripTextBox2, Me.ToolStripLabel2, Me.ToolStripSeparator5, Me.ToolStripButton12, Me.ToolStripButton13, Me.ToolStripSeparator6, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton14})
        Me.BindingNavigator2.Location = New System.Drawing.Point(0, 131)
        Me.BindingNavigator2.MoveFirstItem = Me.ToolStripButton10
        Me.BindingNavigator2.MoveLastItem = Me.ToolStripButton13
        Me.BindingNavigator2.MoveNextItem = Me.ToolStripButton12
        Me.BindingNavigator2.MovePreviousItem = Me.ToolStripButton11
        Me.BindingNavigator2.Name = "BindingNavigator2"
        Me.BindingNavigator2.PositionItem = Me.ToolStripTextBox2
        Me.BindingNavigator2.Size = New System.Drawing.Size(512, 25)
        Me.BindingNavigator2.TabIndex = 8
        Me.BindingNavigator2.Text = "BindingNavigator1"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "新添"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel2.Text = "/ {0}"
        Me.ToolStripLabel2.ToolTipText = "总项数"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "删除"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "移到第一条记录"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "移到上一条记录"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.AccessibleName = "位置"
        Me.ToolStripTextBox2.AutoSize = False
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox2.Text = "0"
        Me.ToolStripTextBox2.ToolTipText = "当前位置"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "移到下一条记录"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "移到最后一条记录"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "保存数据"
        '
        '编号TextBox
        '
        Me.编号TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DdtxBindingSource, "编号", True))
        Me.编号TextBox.Location = New System.Drawing.Point(65, 14)
        Me.编号TextBox.Name = "编号TextBox"
        Me.编号TextBox.ReadOnly = True
        Me.编号TextBox.Size = New System.Drawing.Size(69, 21)
        Me.编号TextBox.TabIndex = 1
        '
        'RqsjDateTimePicker
        '
        Me.RqsjDateTimePicker.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.RqsjDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.DdtxBindingSource, "rqsj", True))
        Me.RqsjDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.RqsjDateTimePicker.Location = New System.Drawing.Point(320, 14)
        Me.RqsjDateTimePicker.Name = "RqsjDateTimePicker"
        Me.RqsjDateTimePicker.Size = New System.Drawing.Size(147, 21)
        Me.RqsjDateTimePicker.TabIndex = 3
        '
        'TsxxTextBox
        '
        Me.TsxxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DdtxBindingSource, "tsxx", True))
        Me.TsxxTextBox.Location = New System.Drawing.Point(120, 46)
        Me.TsxxTextBox.Name = "TsxxTextBox"
        Me.TsxxTextBox.Size = New System.Drawing.Size(347, 21)
        Me.TsxxTextBox.TabIndex = 5
        '
        'ZxmlTextBox
        '
        Me.ZxmlTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.DdtxBindingSource, "zxml", True))
        Me.ZxmlTextBox.Location = New System.Drawing.Point(120, 79)
        Me.ZxmlTextBox.Name = "ZxmlTextBox"
        Me.ZxmlTextBox.Size = New System.Drawing.Size(259, 21)
        Me.ZxmlTextBox.TabIndex = 7
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.ts)
        Me.Panel7.Controls.Add(Me.tsnr)
        Me.Panel7.Controls.Add(Me.sjjg)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Location = New System.Drawing.Point(3, 12)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(514, 38)
        Me.Panel7.TabIndex = 0
        '
        'ts
        '
        Me.ts.Location = New System.Drawing.Point(424, 8)
        Me.ts.Name = "ts"
        Me.ts.Size = New System.Drawing.Size(87, 21)
        Me.ts.TabIndex = 4
        Me.ts.Text = "开始定时提醒"
        Me.ts.UseVisualStyleBackColor = True
        '
        'tsnr
        '
        Me.tsnr.Location = New System.Drawing.Point(150, 9)
        Me.tsnr.Name = "tsnr"
        Me.tsnr.Size = New System.Drawing.Size(268, 21)
        Me.tsnr.TabIndex = 3
        '
        'sjjg
        '
        Me.sjjg.Location = New System.Drawing.Point(44, 9)
        Me.sjjg.Name = "sjjg"
        Me.sjjg.Size = New System.Drawing.Size(26, 21)
        Me.sjjg.TabIndex = 2
        Me.sjjg.Text = "10"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(69, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(77, 12)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "分钟提醒内容"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 12)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "每隔"
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.BlackProcessBindingNavigator)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(526, 217)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "禁止运行软件"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(99, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(383, 12)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "可将软件程序的快捷方式直接拉进来。 注意：进程名称里不要写扩展名"
        '
        'BlackProcessBindingNavigator
        '
        Me.BlackProcessBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.BlackProcessBindingNavigator.BindingSource = Me.BlackProcessBindingSource
        Me.BlackProcessBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.BlackProcessBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.BlackProcessBindingNavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BlackProcessBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.BlackProcessBindingNavigatorSaveItem})
        Me.BlackProcessBindingNavigator.Location = New System.Drawing.Point(3, 189)
        Me.BlackProcessBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BlackProcessBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BlackProcessBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BlackProcessBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BlackProcessBindingNavigator.Name = "BlackProcessBindingNavigator"
        Me.BlackProcessBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.BlackProcessBindingNavigator.Size = New System.Drawing.Size(520, 25)
        Me.BlackProcessBindingNavigator.TabIndex = 2
        Me.BlackProcessBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "新添"
        '
        'BlackProcessBindingSource
        '
        Me.BlackProcessBindingSource.DataMember = "blackProcess"
        Me.BlackProcessBindingSource.DataSource = Me.PclocksysDataSet
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "/ {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "总项数"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "删除"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "移到第一条记录"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "移到上一条记录"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "位置"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "当前位置"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "移到下一条记录"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "移到最后一条记录"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BlackProcessBindingNavigatorSaveItem
        '
        Me.BlackProcessBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BlackProcessBindingNavigatorSaveItem.Image = CType(resources.GetObject("BlackProcessBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.BlackProcessBindingNavigatorSaveItem.Name = "BlackProcessBindingNavigatorSaveItem"
        Me.BlackProcessBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.BlackProcessBindingNavigatorSaveItem.Text = "保存数据"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PictureBox3)
        Me.Panel1.Controls.Add(Me.BlackProcessDataGridView)
        Me.Panel1.Location = New System.Drawing.Point(18, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(482, 164)
        Me.Panel1.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.jin
        Me.PictureBox3.Location = New System.Drawing.Point(1, 34)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(58, 94)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'BlackProcessDataGridView
        '
        Me.BlackProcessDataGridView.AllowDrop = True
        Me.BlackProcessDataGridView.AutoGenerateColumns = False
        Me.BlackProcessDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.BlackProcessDataGridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BlackProcessDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.BlackProcessDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewCheckBoxColumn1, Me.ttimer})
        Me.BlackProcessDataGridView.DataSource = Me.BlackProcessBindingSource
        Me.BlackProcessDataGridView.Location = New System.Drawing.Point(60, 3)
        Me.BlackProcessDataGridView.Name = "BlackProcessDataGridView"
        Me.BlackProcessDataGridView.RowTemplate.Height = 23
        Me.BlackProcessDataGridView.Size = New System.Drawing.Size(419, 158)
        Me.BlackProcessDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "id"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn1.FillWeight = 50.76142!
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn2.FillWeight = 116.4129!
        Me.DataGridViewTextBoxColumn2.HeaderText = "软件名称"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Processname"
        Me.DataGridViewTextBoxColumn3.FillWeight = 116.4129!
        Me.DataGridViewTextBoxColumn3.HeaderText = "进程名称"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "closeit"
        Me.DataGridViewCheckBoxColumn1.FillWeight = 116.4129!
        Me.DataGridViewCheckBoxColumn1.HeaderText = "是否强制关闭"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        '
        'ttimer
        '
        Me.ttimer.DataPropertyName = "ttimer"
        Me.ttimer.HeaderText = "限制运行时间（分钟）"
        Me.ttimer.Name = "ttimer"
        '
        'TabPage7
        '
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.BindingNavigator1)
        Me.TabPage7.Controls.Add(Me.Panel6)
        Me.TabPage7.Location = New System.Drawing.Point(4, 21)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(526, 217)
        Me.TabPage7.TabIndex = 4
        Me.TabPage7.Text = "强制运行软件"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Me.ToolStripButton1
        Me.BindingNavigator1.BindingSource = Me.MustrunlistBindingSource
        Me.BindingNavigator1.CountItem = Me.ToolStripLabel1
        Me.BindingNavigator1.DeleteItem = Me.ToolStripButton2
        Me.BindingNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripSeparator1, Me.ToolStripTextBox1, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton7})
        Me.BindingNavigator1.Location = New System.Drawing.Point(3, 189)
        Me.BindingNavigator1.MoveFirstItem = Me.ToolStripButton3
        Me.BindingNavigator1.MoveLastItem = Me.ToolStripButton6
        Me.BindingNavigator1.MoveNextItem = Me.ToolStripButton5
        Me.BindingNavigator1.MovePreviousItem = Me.ToolStripButton4
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.ToolStripTextBox1
        Me.BindingNavigator1.Size = New System.Drawing.Size(520, 25)
        Me.BindingNavigator1.TabIndex = 3
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新添"
        '
        'MustrunlistBindingSource
        '
        Me.MustrunlistBindingSource.DataMember = "mustrunlist"
        Me.MustrunlistBindingSource.DataSource = Me.PclocksysDataSet
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel1.Text = "/ {0}"
        Me.ToolStripLabel1.ToolTipText = "总项数"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "删除"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "移到第一条记录"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "移到上一条记录"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.AccessibleName = "位置"
        Me.ToolStripTextBox1.AutoSize = False
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(50, 21)
        Me.ToolStripTextBox1.Text = "0"
        Me.ToolStripTextBox1.ToolTipText = "当前位置"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "移到下一条记录"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "移到最后一条记录"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "保存数据"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MustrunlistDataGridView)
        Me.Panel6.Location = New System.Drawing.Point(18, 22)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(491, 167)
        Me.Panel6.TabIndex = 0
        '
        'MustrunlistDataGridView
        '
        Me.MustrunlistDataGridView.AllowDrop = True
        Me.MustrunlistDataGridView.AutoGenerateColumns = False
        Me.MustrunlistDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MustrunlistDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewCheckBoxColumn2, Me.DataGridViewCheckBoxColumn3})
        Me.MustrunlistDataGridView.DataSource = Me.MustrunlistBindingSource
        Me.MustrunlistDataGridView.Location = New System.Drawing.Point(3, 3)
        Me.MustrunlistDataGridView.Name = "MustrunlistDataGridView"
        Me.MustrunlistDataGridView.RowTemplate.Height = 23
        Me.MustrunlistDataGridView.Size = New System.Drawing.Size(485, 138)
        Me.MustrunlistDataGridView.TabIndex = 0
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "软件名"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 65
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Processname"
        Me.DataGridViewTextBoxColumn6.HeaderText = "进程名"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 65
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "file"
        Me.DataGridViewTextBoxColumn7.HeaderText = "文件路径"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewCheckBoxColumn2
        '
        Me.DataGridViewCheckBoxColumn2.DataPropertyName = "runbykey"
        Me.DataGridViewCheckBoxColumn2.HeaderText = "插入钥匙运行"
        Me.DataGridViewCheckBoxColumn2.Name = "DataGridViewCheckBoxColumn2"
        Me.DataGridViewCheckBoxColumn2.Width = 90
        '
        'DataGridViewCheckBoxColumn3
        '
        Me.DataGridViewCheckBoxColumn3.DataPropertyName = "runbynokey"
        Me.DataGridViewCheckBoxColumn3.HeaderText = "拔掉钥匙运行"
        Me.DataGridViewCheckBoxColumn3.Name = "DataGridViewCheckBoxColumn3"
        Me.DataGridViewCheckBoxColumn3.Width = 90
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(526, 217)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "文件保护"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.pbStatus)
        Me.Panel5.Controls.Add(Me.TabControl1)
        Me.Panel5.Location = New System.Drawing.Point(9, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(499, 191)
        Me.Panel5.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(20, 178)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(365, 12)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "购买标准版MP2PC电脑卫士 加密文件无需记忆密码，更快、更安全。"
        Me.Label18.Visible = False
        '
        'pbStatus
        '
        Me.pbStatus.Location = New System.Drawing.Point(16, 160)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(461, 17)
        Me.pbStatus.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(16, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(461, 155)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Transparent
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.Textpass)
        Me.TabPage5.Controls.Add(Me.udog1)
        Me.TabPage5.Controls.Add(Me.btnChangeEncrypt)
        Me.TabPage5.Controls.Add(Me.txtDestinationEncrypt)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Controls.Add(Me.btnEncrypt)
        Me.TabPage5.Controls.Add(Me.txtConPassEncrypt)
        Me.TabPage5.Controls.Add(Me.txtPassEncrypt)
        Me.TabPage5.Controls.Add(Me.Label11)
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.btnBrowseEncrypt)
        Me.TabPage5.Controls.Add(Me.txtFileToEncrypt)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(453, 130)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "加密文件"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Textpass
        '
        Me.Textpass.Location = New System.Drawing.Point(7, 55)
        Me.Textpass.Name = "Textpass"
        Me.Textpass.Size = New System.Drawing.Size(19, 21)
        Me.Textpass.TabIndex = 13
        Me.Textpass.Visible = False
        '
        'udog1
        '
        Me.udog1.AutoSize = True
        Me.udog1.Checked = True
        Me.udog1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.udog1.Location = New System.Drawing.Point(317, 71)
        Me.udog1.Name = "udog1"
        Me.udog1.Size = New System.Drawing.Size(120, 16)
        Me.udog1.TabIndex = 12
        Me.udog1.Text = "使用电脑卫士加密"
        Me.udog1.UseVisualStyleBackColor = True
        '
        'btnChangeEncrypt
        '
        Me.btnChangeEncrypt.Enabled = False
        Me.btnChangeEncrypt.Location = New System.Drawing.Point(313, 34)
        Me.btnChangeEncrypt.Name = "btnChangeEncrypt"
        Me.btnChangeEncrypt.Size = New System.Drawing.Size(124, 23)
        Me.btnChangeEncrypt.TabIndex = 11
        Me.btnChangeEncrypt.Text = "重命名"
        '
        'txtDestinationEncrypt
        '
        Me.txtDestinationEncrypt.Location = New System.Drawing.Point(83, 34)
        Me.txtDestinationEncrypt.Name = "txtDestinationEncrypt"
        Me.txtDestinationEncrypt.ReadOnly = True
        Me.txtDestinationEncrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtDestinationEncrypt.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 34)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "加密后文件"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnEncrypt
        '
        Me.btnEncrypt.Enabled = False
        Me.btnEncrypt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEncrypt.Location = New System.Drawing.Point(313, 95)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(124, 23)
        Me.btnEncrypt.TabIndex = 8
        Me.btnEncrypt.Text = "加密"
        '
        'txtConPassEncrypt
        '
        Me.txtConPassEncrypt.Location = New System.Drawing.Point(83, 95)
        Me.txtConPassEncrypt.Name = "txtConPassEncrypt"
        Me.txtConPassEncrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConPassEncrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtConPassEncrypt.TabIndex = 7
        '
        'txtPassEncrypt
        '
        Me.txtPassEncrypt.Location = New System.Drawing.Point(83, 69)
        Me.txtPassEncrypt.Name = "txtPassEncrypt"
        Me.txtPassEncrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassEncrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtPassEncrypt.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(36, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "源文件"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 95)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "再次确认密码"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 69)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "输入密码"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBrowseEncrypt
        '
        Me.btnBrowseEncrypt.Location = New System.Drawing.Point(313, 9)
        Me.btnBrowseEncrypt.Name = "btnBrowseEncrypt"
        Me.btnBrowseEncrypt.Size = New System.Drawing.Size(124, 22)
        Me.btnBrowseEncrypt.TabIndex = 2
        Me.btnBrowseEncrypt.Text = "浏览"
        '
        'txtFileToEncrypt
        '
        Me.txtFileToEncrypt.Location = New System.Drawing.Point(83, 9)
        Me.txtFileToEncrypt.Name = "txtFileToEncrypt"
        Me.txtFileToEncrypt.ReadOnly = True
        Me.txtFileToEncrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtFileToEncrypt.TabIndex = 1
        Me.txtFileToEncrypt.Text = "请点击浏览按钮选择要加密的文件"
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.udog2)
        Me.TabPage6.Controls.Add(Me.btnChangeDecrypt)
        Me.TabPage6.Controls.Add(Me.txtDestinationDecrypt)
        Me.TabPage6.Controls.Add(Me.Label14)
        Me.TabPage6.Controls.Add(Me.btnDecrypt)
        Me.TabPage6.Controls.Add(Me.txtConPassDecrypt)
        Me.TabPage6.Controls.Add(Me.txtPassDecrypt)
        Me.TabPage6.Controls.Add(Me.Label15)
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.TabPage6.Controls.Add(Me.btnBrowseDecrypt)
        Me.TabPage6.Controls.Add(Me.txtFileToDecrypt)
        Me.TabPage6.Location = New System.Drawing.Point(4, 21)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(453, 130)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "解密文件"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'udog2
        '
        Me.udog2.AutoSize = True
        Me.udog2.Checked = True
        Me.udog2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.udog2.Location = New System.Drawing.Point(317, 71)
        Me.udog2.Name = "udog2"
        Me.udog2.Size = New System.Drawing.Size(120, 16)
        Me.udog2.TabIndex = 23
        Me.udog2.Text = "使用电脑卫士加密"
        Me.udog2.UseVisualStyleBackColor = True
        '
        'btnChangeDecrypt
        '
        Me.btnChangeDecrypt.Enabled = False
        Me.btnChangeDecrypt.Location = New System.Drawing.Point(313, 34)
        Me.btnChangeDecrypt.Name = "btnChangeDecrypt"
        Me.btnChangeDecrypt.Size = New System.Drawing.Size(124, 23)
        Me.btnChangeDecrypt.TabIndex = 22
        Me.btnChangeDecrypt.Text = "重命名"
        '
        'txtDestinationDecrypt
        '
        Me.txtDestinationDecrypt.Location = New System.Drawing.Point(83, 34)
        Me.txtDestinationDecrypt.Name = "txtDestinationDecrypt"
        Me.txtDestinationDecrypt.ReadOnly = True
        Me.txtDestinationDecrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtDestinationDecrypt.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "解密后文件"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnDecrypt
        '
        Me.btnDecrypt.Enabled = False
        Me.btnDecrypt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDecrypt.Location = New System.Drawing.Point(313, 95)
        Me.btnDecrypt.Name = "btnDecrypt"
        Me.btnDecrypt.Size = New System.Drawing.Size(124, 23)
        Me.btnDecrypt.TabIndex = 19
        Me.btnDecrypt.Text = "解密"
        '
        'txtConPassDecrypt
        '
        Me.txtConPassDecrypt.Location = New System.Drawing.Point(83, 95)
        Me.txtConPassDecrypt.Name = "txtConPassDecrypt"
        Me.txtConPassDecrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConPassDecrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtConPassDecrypt.TabIndex = 18
        '
        'txtPassDecrypt
        '
        Me.txtPassDecrypt.Location = New System.Drawing.Point(83, 69)
        Me.txtPassDecrypt.Name = "txtPassDecrypt"
        Me.txtPassDecrypt.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassDecrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtPassDecrypt.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(36, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "源文件"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(0, 95)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 12)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "再次确认密码"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(24, 69)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "输入密码"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBrowseDecrypt
        '
        Me.btnBrowseDecrypt.Location = New System.Drawing.Point(313, 9)
        Me.btnBrowseDecrypt.Name = "btnBrowseDecrypt"
        Me.btnBrowseDecrypt.Size = New System.Drawing.Size(124, 22)
        Me.btnBrowseDecrypt.TabIndex = 13
        Me.btnBrowseDecrypt.Text = "浏览"
        '
        'txtFileToDecrypt
        '
        Me.txtFileToDecrypt.Location = New System.Drawing.Point(83, 9)
        Me.txtFileToDecrypt.Name = "txtFileToDecrypt"
        Me.txtFileToDecrypt.ReadOnly = True
        Me.txtFileToDecrypt.Size = New System.Drawing.Size(221, 21)
        Me.txtFileToDecrypt.TabIndex = 12
        Me.txtFileToDecrypt.Text = "请点击浏览按钮选择要解密的文件"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(526, 217)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "关于"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LinkLabel3)
        Me.Panel2.Controls.Add(Me.ThirdActionButton)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.SecondInputTextBox)
        Me.Panel2.Controls.Add(Me.FirstInputTextBox)
        Me.Panel2.Controls.Add(Me.aboutme)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.LinkLabel2)
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(505, 204)
        Me.Panel2.TabIndex = 0
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(402, 76)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel3.TabIndex = 13
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "使用技巧"
        '
        'ThirdActionButton
        '
        Me.ThirdActionButton.Location = New System.Drawing.Point(444, 157)
        Me.ThirdActionButton.Name = "ThirdActionButton"
        Me.ThirdActionButton.Size = New System.Drawing.Size(43, 21)
        Me.ThirdActionButton.TabIndex = 12
        Me.ThirdActionButton.Text = "提交"
        Me.ThirdActionButton.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(181, 158)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(41, 12)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "注册码"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(181, 133)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "机器码"
        '
        'SecondInputTextBox
        '
        Me.SecondInputTextBox.Location = New System.Drawing.Point(228, 157)
        Me.SecondInputTextBox.Name = "SecondInputTextBox"
        Me.SecondInputTextBox.Size = New System.Drawing.Size(200, 21)
        Me.SecondInputTextBox.TabIndex = 9
        '
        'FirstInputTextBox
        '
        Me.FirstInputTextBox.Location = New System.Drawing.Point(228, 130)
        Me.FirstInputTextBox.Name = "FirstInputTextBox"
        Me.FirstInputTextBox.Size = New System.Drawing.Size(200, 21)
        Me.FirstInputTextBox.TabIndex = 8
        '
        'aboutme
        '
        Me.aboutme.ForeColor = System.Drawing.Color.Red
        Me.aboutme.Location = New System.Drawing.Point(55, 184)
        Me.aboutme.Multiline = True
        Me.aboutme.Name = "aboutme"
        Me.aboutme.ReadOnly = True
        Me.aboutme.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.aboutme.Size = New System.Drawing.Size(371, 59)
        Me.aboutme.TabIndex = 7
        Me.aboutme.Text = "警告：本计算机程序受著作权法和国际公约保护。未经授权擅自复制或传播本程序的部分或全部，可能会遭致严厉的民事及刑事制裁，并将在法律许可的范围内受到最大程度的起诉。"
        Me.aboutme.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(181, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(173, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "TEL:0555-0100000 10000000000"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.about
        Me.PictureBox2.Location = New System.Drawing.Point(20, 23)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(104, 105)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(181, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(245, 28)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "版权所有(C) 2010-2011 MP2PC数码工坊出品 保留所有权利。"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(390, 107)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "获得注册码"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(181, 76)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(197, 12)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "MP2PC电脑卫士网站  www.BELDANOR.example"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(181, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(209, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "MP2PC电脑卫士     程序版本：110216"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(133, 135)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(354, 73)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "警告：本计算机程序受著作权法和国际公约保护。未经授权擅自复制或传播本程序的部分或全部，可能会遭致严厉的民事及刑事制裁，并将在法律许可的范围内受到最大程度的起诉。"
        Me.Label1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(213, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(134, 21)
        Me.TextBox1.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(104, 42)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(78, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(213, 50)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(133, 21)
        Me.TextBox2.TabIndex = 4
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 60000
        '
        'Timer5
        '
        Me.Timer5.Interval = 6000
        '
        'txTimer
        '
        Me.txTimer.Interval = 60000
        '
        'ddtxTimer
        '
        Me.ddtxTimer.Enabled = True
        Me.ddtxTimer.Interval = 60000
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.aurora_header
        Me.Panel4.Controls.Add(Me.StatusLabel)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.PictureBox1)
        Me.Panel4.Location = New System.Drawing.Point(-1, -1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(534, 108)
        Me.Panel4.TabIndex = 3
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel.ForeColor = System.Drawing.Color.LawnGreen
        Me.StatusLabel.Location = New System.Drawing.Point(438, 3)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(83, 12)
        Me.StatusLabel.TabIndex = 2
        Me.StatusLabel.Text = "A计划(未注册)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(349, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(125, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "您的私人专属电脑管家"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.pc1
        Me.PictureBox1.Location = New System.Drawing.Point(12, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 85)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'BlackProcessTableAdapter
        '
        Me.BlackProcessTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.blackProcessTableAdapter = Me.BlackProcessTableAdapter
        Me.TableAdapterManager.ddtxTableAdapter = Me.DdtxTableAdapter
        Me.TableAdapterManager.mustrunlistTableAdapter = Me.MustrunlistTableAdapter
        Me.TableAdapterManager.sysTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = pclock.pclocksysDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'DdtxTableAdapter
        '
        Me.DdtxTableAdapter.ClearBeforeFill = True
        '
        'MustrunlistTableAdapter
        '
        Me.MustrunlistTableAdapter.ClearBeforeFill = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(533, 334)
        Me.Controls.Add(Me.TabControl0)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(541, 368)
        Me.MinimumSize = New System.Drawing.Size(541, 368)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MP2PC电脑卫士 A计划 - 您的私人专属电脑管家"
        Me.TabControl0.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lmdbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.DdtxBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PclocksysDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator2.ResumeLayout(False)
        Me.BindingNavigator2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.BlackProcessBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BlackProcessBindingNavigator.ResumeLayout(False)
        Me.BlackProcessBindingNavigator.PerformLayout()
        CType(Me.BlackProcessBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlackProcessDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        CType(Me.MustrunlistBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.MustrunlistDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BlackProcessBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BlackProcessBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BlackProcessBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BlackProcessDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl0 As System.Windows.Forms.TabControl
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnChangeEncrypt As System.Windows.Forms.Button
    Friend WithEvents btnEncrypt As System.Windows.Forms.Button
    Friend WithEvents inputunlockCheck As System.Windows.Forms.CheckBox
    Friend WithEvents lmdbar As System.Windows.Forms.TrackBar
    Friend WithEvents lockscmCheck As System.Windows.Forms.CheckBox
    Friend WithEvents remotesvrcheck As System.Windows.Forms.CheckBox
    Friend WithEvents sysruncheck As System.Windows.Forms.CheckBox
    Friend WithEvents txtDestinationEncrypt As System.Windows.Forms.TextBox
End Class
