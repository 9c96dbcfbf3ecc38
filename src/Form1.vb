' Runs the main window of the PC guard. On load it reads its settings from the sys table of
' pclocksys.mdb beside the executable, derives a machine code from a disk ID, and compares a
' stored registration hash against it. StatusLabel's text then picks which controls are enabled.
' Timer2 decides on each tick whether to show this window or to hide it and start Timer1. Timer1
' rereads blackProcess and passes each matched name to KillMatchingProcesses through the shared
' CurrentProcessName field.
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ttimer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents ts As System.Windows.Forms.Button
    Friend WithEvents tsnr As System.Windows.Forms.TextBox
    Friend WithEvents sjjg As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txTimer As System.Windows.Forms.Timer
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents DdtxTableAdapter As pclock.pclocksysDataSetTableAdapters.ddtxTableAdapter
    Friend WithEvents DdtxBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BindingNavigator2 As System.Windows.Forms.BindingNavigator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton14 As System.Windows.Forms.ToolStripButton
    Friend WithEvents 编号TextBox As System.Windows.Forms.TextBox
    Friend WithEvents RqsjDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TsxxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ZxmlTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ddtxTimer As System.Windows.Forms.Timer
    ''' <summary>
    ''' Ticked by Form1_Load when column 9 of the sys row is true, which also registers the hotkey
    ''' at load instead of showing the window.
    ''' </summary>
    Friend WithEvents SilentStartCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents YcmlCheckBox As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' 0 until the first Timer2 tick has registered the stored hotkey, then 1.
    ''' </summary>
    Public sfjmqd As Integer
    ''' <summary>
    ''' Path of the dongle that SoftKeyYT88.FindPort_2 finds.
    ''' </summary>
    Public DevicePath As String
    ''' <summary>
    ''' Fills the two 32-byte buffers whose first elements it gets with the first disk's volume name
    ''' and serial number.
    ''' </summary>
    Public Declare Function DiskID32 Lib "DiskID32.dll" (ByRef DiskModel As Byte, ByRef DiskID As Byte) As Integer

    ''' <summary>
    ''' Hashes the text's bytes in the system's default ANSI code page, so non-ASCII input can hash
    ''' differently on machines with other code pages. The result is always 32 lowercase hex
    ''' characters, two per MD5 byte.
    ''' </summary>
    Public Function getStrMd5Hash(ByVal input As String) As String
        ' Create a new instance of the MD5 object.
        Dim md5Hasher As MD5 = MD5.Create()

        ' Convert the input string to a byte array and compute the hash.
        Dim data As Byte() = md5Hasher.ComputeHash(Encoding.Default.GetBytes(input))

        ' Create a new Stringbuilder to collect the bytes
        ' and create a string.
        Dim sBuilder As New StringBuilder()

        ' Loop through each byte of the hashed data 
        ' and format each one as a hexadecimal string.
        Dim i As Integer
        For i = 0 To data.Length - 1
            sBuilder.Append(data(i).ToString("x2"))
        Next i

        ' Return the hexadecimal string.
        Return sBuilder.ToString()

    End Function
    Private Sub BlackProcessBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      
    End Sub
    ''' <summary>
    ''' Closes the default instance of Form3 along with this window.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form3.Close()

    End Sub

    ''' <summary>
    ''' Order matters here: StatusLabel is tested before the registration check near the end can
    ''' change it to the registered status, so these edition branches see the status as it was at
    ''' load.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vol2, diksno2 As String
        Me.DdtxTableAdapter.Fill(Me.PclocksysDataSet.ddtx)


        Me.MustrunlistTableAdapter.Fill(Me.PclocksysDataSet.mustrunlist)
        Me.MustrunlistTableAdapter.Fill(Me.PclocksysDataSet.mustrunlist)
        Me.MustrunlistTableAdapter.Fill(Me.PclocksysDataSet.mustrunlist)
        Me.MustrunlistTableAdapter.Fill(Me.PclocksysDataSet.mustrunlist)
        Me.MustrunlistTableAdapter.Fill(Me.PclocksysDataSet.mustrunlist)

        ' DiskID32 receives the first element of each 32-byte buffer and fills both buffers.
        Const BUFFER_SIZE = 32 'Suppose Volume Name not longer than 32 Letters
        Dim VolByte(0 To BUFFER_SIZE - 1) As Byte 'Volume Name
        Dim DikByte(0 To BUFFER_SIZE - 1) As Byte 'Disk Serial No.

        Dim i As Integer

        ' Any return other than 1 builds the machine code. Zero bytes are skipped rather than
        ' ending the string, so a non-zero byte after a zero is still appended. Volume and serial
        ' are then concatenated and hashed.
        If DiskID32(VolByte(0), DikByte(0)) <> 1 Then
            For i = 0 To 31
                If Chr(VolByte(i)) <> Chr(0) Then 'If not NULL 
                    vol2 = vol2 & Chr(VolByte(i)) 'append it to Volume Name-String
                End If
                If Chr(DikByte(i)) <> Chr(0) Then 'If not NULL 
                    diksno2 = diksno2 & Chr(DikByte(i)) 'append it to diskno Name-String
                End If
            Next
            FirstInputTextBox.Text = getStrMd5Hash(vol2 & diksno2)
        End If
        ' The window stays hidden unless one of the branches below, or the jmqd setting, shows it.
        Me.Hide()
        If StatusLabel.Text = "大众免费版" Then
            Me.Show()
            LockScreenButton.Visible = True
            RunInBackgroundButton.Visible = True
            lockscmCheck.Enabled = False '关闭电脑锁锁定功能
            aboutme.Text = "每套标准的MP2PC电脑卫士都是单独生成制作的软件和硬件的统一体，拥有全球唯一的数字ID相匹配，即用户拿到手中的软件只与拿到手中的硬件匹配，安全性极高，杜绝破解及仿制的可能，为您的电脑资料安全保驾护航。您现在使用的是MP2PC电脑卫士大众免费版，此版本仅为MP2PC电脑卫士软件端，无数字ID和MP2PC电脑卫士硬件端，部分功能已被屏蔽。请购买整套标准版MP2PC电脑卫士。。"
            udog1.Checked = False
            udog1.Enabled = False
            udog2.Checked = False
            udog2.Enabled = False


            Label18.Visible = True
            Label19.Visible = True
        End If
        ' Timer6 is started only for the unregistered status.
        If StatusLabel.Text = "A计划(未注册)" Then
            Timer6.Enabled = True
        End If

        ' Both A-plan statuses disable the screen lock and the dongle options. Label19's notice is
        ' kept only while the status is unregistered.
        If StatusLabel.Text = "A计划(未注册)" Or StatusLabel.Text = "A计划" Then
            Me.Show()
            LockScreenButton.Visible = True
            RunInBackgroundButton.Visible = True
            lockscmCheck.Enabled = False '关闭电脑锁锁定功能
            aboutme.Text = "每套标准的MP2PC电脑卫士都是单独生成制作的软件和硬件的统一体，拥有全球唯一的数字ID相匹配，即用户拿到手中的软件只与拿到手中的硬件匹配，安全性极高，杜绝破解及仿制的可能，为您的电脑资料安全保驾护航。您现在使用的是MP2PC电脑卫士大众免费版，此版本仅为MP2PC电脑卫士软件端，无数字ID和MP2PC电脑卫士硬件端，部分功能已被屏蔽。请购买整套标准版MP2PC电脑卫士。。"
            udog1.Checked = False
            udog1.Enabled = False
            udog2.Checked = False
            udog2.Enabled = False

            Label18.Text = ""
            If StatusLabel.Text = "A计划" Then
                Label19.Text = ""
            Else
                Label19.Text = "您现在使用的是MP2PC电脑卫士A计划，软件尚未注册，部分功能被禁用，请注册。"
            End If

            Label18.Visible = True
            Label19.Visible = True
        End If
        Me.BlackProcessTableAdapter.Fill(Me.PclocksysDataSet.blackProcess)

        Dim ConnStr As String = "provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\pclocksys.mdb"

        Dim MyConn As New OleDbConnection(ConnStr)
        Dim MyAdapter As OleDbDataAdapter

        Dim MyDataSet As New DataSet

        MyConn.Open()
        ' The same full sys query is filled into nine differently named tables. Each copy is read
        ' at row 0 with a different column per setting, so the table names only label which column
        ' is wanted.
        MyAdapter = New OleDbDataAdapter("select * from sys", MyConn)
        MyAdapter.Fill(MyDataSet, "sysrun")
        MyAdapter.Fill(MyDataSet, "connectnet")
        MyAdapter.Fill(MyDataSet, "remotesvr")
        MyAdapter.Fill(MyDataSet, "lmd")
        MyAdapter.Fill(MyDataSet, "lockscm")
        MyAdapter.Fill(MyDataSet, "inputunlock")
        MyAdapter.Fill(MyDataSet, "hotkey")
        MyAdapter.Fill(MyDataSet, "zcode")
        MyAdapter.Fill(MyDataSet, "jmqd")

        ' From here on, any failure, such as an empty sys table or a null cell, skips straight to
        ' HasError. Later settings are then left unread and the registration check is never made.
        On Error GoTo HasError
        If MyDataSet.Tables("sysrun").Rows(0).Item(1) = True Then
            sysruncheck.Checked = True
        End If
        If MyDataSet.Tables("connectnet").Rows(0).Item(2) = True Then
            connectnetcheck.Checked = True
        End If
        If MyDataSet.Tables("remotesvr").Rows(0).Item(3) = True Then
            remotesvrcheck.Checked = True
        End If
        lmdbar.Value = MyDataSet.Tables("lmd").Rows(0).Item(4)
        If MyDataSet.Tables("lockscm").Rows(0).Item(5) = True Then
            lockscmCheck.Checked = True
        End If
        If MyDataSet.Tables("inputunlock").Rows(0).Item(6) = True Then
            inputunlockCheck.Checked = True
        End If
        HotKeyTextBox.Text = MyDataSet.Tables("hotkey").Rows(0).Item(7)
        ' A false jmqd shows the window now. A true one ticks SilentStartCheckBox and runs
        ' LoadHotkeyAndRegister instead.
        If MyDataSet.Tables("jmqd").Rows(0).Item(9) = False Then
            Me.Show()
        Else
            SilentStartCheckBox.Checked = True
            Call LoadHotkeyAndRegister()
        End If
        If sysruncheck.Checked = True Then
            InitVar()
        End If
        ' The stored code in column 8 must equal the MD5 of the machine code wrapped in a fixed
        ' prefix and suffix. On a match the registration inputs are hidden and the status becomes
        ' the registered A-plan text.
        If MyDataSet.Tables("zcode").Rows(0).Item(8) = getStrMd5Hash("kelin" & FirstInputTextBox.Text & "1981") Then
            FirstInputTextBox.Visible = False
            SecondInputTextBox.Visible = False
            ThirdActionButton.Visible = False
            Label21.Visible = False
            Label22.Visible = False
            Label1.Visible = True
            StatusLabel.Text = "A计划"
        End If

' Reached both after normal completion and after any error, so the connection is closed and the
' interval set either way.
HasError:
        MyConn.Close()
        ' The scan interval is inversely proportional to the slider: a value of 50 gives
        ' 1/50*100000 = 2000 ms, and 100 gives 1000 ms.
        Timer1.Interval = 1 / lmdbar.Value * 100000

    End Sub

    Private Sub BlackProcessBindingNavigatorSaveItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BlackProcessBindingNavigatorSaveItem_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BlackProcessBindingNavigatorSaveItem_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BlackProcessBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Commits grid edits and writes all changed tables. Any failure, whatever its cause, shows the
    ''' same message about empty names and numeric times.
    ''' </summary>
    Private Sub BlackProcessBindingNavigatorSaveItem_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlackProcessBindingNavigatorSaveItem.Click

        On Error GoTo err1
        Me.Validate()
        Me.BlackProcessBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.PclocksysDataSet)

        Exit Sub
err1:
        MsgBox("保存信息失败！进程名称不可为空。限制运行时间必须为数字。", , "MP2PC电脑卫士")
    End Sub

    ''' <summary>
    ''' Each tick rereads blackProcess rather than using the bound dataset, so saved edits take
    ''' effect on the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer5.Enabled = True
        Dim ConnStr As String = "provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\pclocksys.mdb"

        Dim MyConn As New OleDbConnection(ConnStr)
        Dim MyAdapter As OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim v As Integer
        Dim processname, closeit As String
        Dim ttimer As Long

        MyConn.Open()

        MyAdapter = New OleDbDataAdapter("select * from blackProcess", MyConn)

        ' Three copies of the same query, each read for one column: 3 is the close flag, 2 the
        ' process name and 4 the time limit.
        MyAdapter.Fill(MyDataSet, "closeit")
        MyAdapter.Fill(MyDataSet, "Processname")
        MyAdapter.Fill(MyDataSet, "ttimer")
        v = 0
        processname = "  "
        closeit = "  "

        On Error GoTo HasError
        ' The loop has no exit of its own. It ends when Rows(v) runs past the last row and the
        ' error jumps to HasError; with an empty table that happens on the first pass.
        Do While True

            ttimer = MyDataSet.Tables("ttimer").Rows(v).Item(4)

            closeit = MyDataSet.Tables("closeit").Rows(v).Item(3)
            processname = MyDataSet.Tables("Processname").Rows(v).Item(2)

            ' Only rows flagged for closing with a time limit below 1 are enforced. Other rows are
            ' passed over.
            If (closeit = True And ttimer < 1) Then
                Dim pb As Process()
                Dim p As Process
                Dim execute As String = ""
                pb = Process.GetProcesses

                For Each p In pb
                    execute = p.ProcessName
                    Dim a1 As String = execute
                    execute = LCase(execute)
                    processname = LCase(processname)
                    ' Matching is a case-insensitive substring test: an entry "note" matches both
                    ' "notepad" and "Notepad2". An empty entry matches every process, since
                    ' IndexOf of an empty string is 0.
                    If execute.IndexOf(processname) <> -1 Then
                        ' The unlowered name is stored because KillMatchingProcesses compares
                        ' names exactly.
                        CurrentProcessName = a1
                        KillMatchingProcesses()
                    End If
                Next

            Else

            End If
            v = v + 1
        Loop

HasError:
        MyConn.Close()

        ' Runs after the blacklist loop has ended through its error path.
        If connectnetcheck.Checked = True Then
            KillTaskManagerProcesses()
        End If


    End Sub
    ''' <summary>
    ''' Kills every running process whose name equals CurrentProcessName, which Timer1_Tick must set
    ''' first. For the two unregistered statuses a message box is shown after each kill, so several
    ''' matching processes produce several boxes.
    ''' </summary>
    Private Sub KillMatchingProcesses()

        Dim currentProcess As Process
        For Each currentProcess In Process.GetProcesses
            Console.WriteLine(currentProcess.ProcessName)
            If currentProcess.ProcessName = CurrentProcessName Then
                currentProcess.Kill()
                If StatusLabel.Text = "大众免费版" Then
                    MsgBox("对不起，本系统禁止运行该软件。您现在使用的是大众版，请购买标准版MP2PC电脑卫士。", MsgBoxStyle.Information, "禁止运行")
                End If
                If StatusLabel.Text = "A计划(未注册)" Then
                    MsgBox("对不起，本系统禁止运行该软件。您的软件尚未注册，注册后将不出现此提示信息", MsgBoxStyle.Information, "禁止运行")
                End If
            End If
            ' While this scan runs, it also kills Task Manager whenever connectnetcheck is on,
            ' whatever CurrentProcessName holds.
            If connectnetcheck.Checked = True And currentProcess.ProcessName = "taskmgr" Then
                currentProcess.Kill()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks both the lowercase and uppercase spellings of the Task Manager process name.
    ''' </summary>
    Private Sub KillTaskManagerProcesses()

        Dim currentProcess As Process
        For Each currentProcess In Process.GetProcesses
            ' A process that has ended since the list was taken has no name left to read: it is
            ' passed over.
            Try
                Console.WriteLine(currentProcess.ProcessName)

                If connectnetcheck.Checked = True And currentProcess.ProcessName = "taskmgr" Then
                    currentProcess.Kill()
                End If
                If connectnetcheck.Checked = True And currentProcess.ProcessName = "TASKMGR" Then
                    currentProcess.Kill()
                End If
            Catch ex As InvalidOperationException
            End Try

        Next
    End Sub

    ''' <summary>
    ''' The first tick with sfjmqd at 0 only sets it to 1, registers the hotkey and returns. The
    ''' dongle is polled from the next tick on.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If sfjmqd = 0 Then
            sfjmqd = 1
            Call LoadHotkeyAndRegister()
            Exit Sub
        End If
        If StatusLabel.Text = "大众免费版" Then
            Me.Show()
            Exit Sub
        End If
        ' And binds tighter than Or, so this reads as either A-plan status together with sfjmqd =
        ' 1. Those editions never reach the dongle check.
        If StatusLabel.Text = "A计划(未注册)" And sfjmqd = 1 Or StatusLabel.Text = "A计划" And sfjmqd = 1 Then
            Me.Show()
            Exit Sub
        End If
        DevicePath = ""
        Dim n As Integer
        ' A nonzero result is treated as the dongle being present. That hides this window, starts
        ' blacklist enforcement and, if screen lock is ticked, shows Form2.
        n = SoftKeyYT88.FindPort_2(0, 1, -1433835315, DevicePath)
        If n <> 0 Then
            Me.Hide()
            Timer1.Enabled = True
            If lockscmCheck.Checked = True Then
                Form2.Show()
            End If
        Else
            ' Without the dongle the lock screen is closed, the main window shown, and enforcement
            ' stopped by disabling Timer1.
            Form2.Close()
            Me.Visible = True
            Me.Show()
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BlackProcessDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Writes the settings controls back to the sys row 编号 = 1, the inverse of what Form1_Load
    ''' reads. The registration code (zcode) is tjzcm_Click's.
    ''' </summary>
    Private Sub SaveSettings()
        Dim mycn As New OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" & Application.StartupPath & "\pclocksys.mdb")
        mycn.Open()
        Dim mycmd As New OleDbCommand("update sys set sysrun = ?, connectnet = ?, remotesvr = ?, lmd = ?, lockscm = ?, inputunlock = ?, hotkey = ?, jmqd = ? where 编号 = 1", mycn)
        mycmd.Parameters.AddWithValue("@sysrun", sysruncheck.Checked)
        mycmd.Parameters.AddWithValue("@connectnet", connectnetcheck.Checked)
        mycmd.Parameters.AddWithValue("@remotesvr", remotesvrcheck.Checked)
        mycmd.Parameters.AddWithValue("@lmd", lmdbar.Value)
        mycmd.Parameters.AddWithValue("@lockscm", lockscmCheck.Checked)
        mycmd.Parameters.AddWithValue("@inputunlock", inputunlockCheck.Checked)
        mycmd.Parameters.AddWithValue("@hotkey", HotKeyTextBox.Text)
        mycmd.Parameters.AddWithValue("@jmqd", SilentStartCheckBox.Checked)
        mycmd.ExecuteNonQuery()
        mycn.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Makes the program start with the system, from the current user's Run key.
    ''' </summary>
    Private Sub InitVar()
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").SetValue("pclock", Application.ExecutablePath)
    End Sub

    ''' <summary>
    ''' The target path that a .lnk shortcut holds; any other file's path unchanged.
    ''' </summary>
    Private Function GetTargetPath(ByVal FileName As String) As String
        If LCase(Strings.Right(FileName, 4)) <> ".lnk" Then
            Return FileName
        End If
        Return CreateObject("WScript.Shell").CreateShortcut(FileName).TargetPath
    End Function

    ''' <summary>
    ''' Commits the focused control's pending value, as Windows Forms' Validate does and Mono's does
    ''' not: its bound value is written to the data source, and a grid ends the edit of its cell.
    ''' </summary>
    Public Shadows Function Validate() As Boolean
        Dim focused As Control = ActiveControl
        Do While focused IsNot Nothing
            For Each binding As Binding In focused.DataBindings
                binding.WriteValue()
            Next
            If TypeOf focused Is DataGridView Then CType(focused, DataGridView).EndEdit()
            focused = focused.Parent
        Loop
        Return True
    End Function

End Class
