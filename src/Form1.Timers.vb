' Runs the guard's main window, where several Windows Forms timers poll the Access database and
' the list of running processes. Timer3 relaunches missing programs from mustrunlist, Timer5
' counts down each blackProcess allowance and calls KillMatchingProcesses when it is used up, and
' ddtxTimer and txTimer raise scheduled and interval reminders. ljys_Click hides the window behind
' a Ctrl+Alt+letter hotkey and WndProc brings it back, and whether the window is visible decides
' which must-run rows Timer3 launches. Each poll opens its own OLE DB connection to pclocksys.mdb
' in the startup folder and walks rows by index. The walk ends when reading past the last row
' raises an error that jumps to the cleanup label.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Due time for the interval reminder. ts_Click sets it and txTimer_Tick compares Now against
    ''' it.
    ''' </summary>
    Public ScheduledReminderTime As Date
    ''' <summary>
    ''' Windows message code that WndProc receives when the hotkey registered by ljys_Click is
    ''' pressed.
    ''' </summary>
    Public Const WM_HOTKEY As Integer = &H312
    ''' <summary>
    ''' Win32 RegisterHotKey: fsModifiers is a bit mask of modifier keys and vk is the virtual-key
    ''' code. Id 0 is the only id this form uses.
    ''' </summary>
    Public Declare Auto Function RegisterHotKey Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Boolean
    Public Declare Auto Function UnRegisterHotKey Lib "user32.dll" Alias "UnregisterHotKey" (ByVal hwnd As IntPtr, ByVal id As Integer) As Boolean
    ''' <summary>
    ''' Process name that Timer5 hands to KillMatchingProcesses through this field rather than as an
    ''' argument, so it must be set right before that call.
    ''' </summary>
    Public CurrentProcessName As String

    Friend WithEvents PclocksysDataSet As pclock.pclocksysDataSet
    Friend WithEvents BlackProcessTableAdapter As pclock.pclocksysDataSetTableAdapters.blackProcessTableAdapter
    Friend WithEvents TableAdapterManager As pclock.pclocksysDataSetTableAdapters.TableAdapterManager
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents connectnetcheck As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

    Private Sub ljys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunInBackgroundButton.Click
        ' Asc reads only the first character, and codes 65 to 90 are the uppercase letters A to Z.
        ' Lowercase or non-letter input is rejected here.
        If HotKeyTextBox.Text = "" Or HotKeyTextBox.Text = " " Then
            MsgBox("未设置热键或热键设置错误！", vbInformation, "MP2PC电脑卫士")
            Exit Sub
        ElseIf Asc(HotKeyTextBox.Text) >= 65 And Asc(HotKeyTextBox.Text) <= 90 Then

        Else
            MsgBox("未设置热键或热键设置错误！", vbInformation, "MP2PC电脑卫士")
            Exit Sub
        End If
        MsgBox("按 ALT + CTRL + " & HotKeyTextBox.Text & " 键唤出主界面", vbInformation, "MP2PC电脑卫士")
        ' Modifier 3 is MOD_ALT (1) plus MOD_CONTROL (2). The virtual-key codes for A to Z equal
        ' their ASCII codes, so "M" registers as 77 and gives Ctrl+Alt+M.
        Select Case HotKeyTextBox.Text
            Case "A"
                RegisterHotKey(Me.Handle, 0, 3, 65)
            Case "B"
                RegisterHotKey(Me.Handle, 0, 3, 66)
            Case "C"
                RegisterHotKey(Me.Handle, 0, 3, 67)
            Case "D"
                RegisterHotKey(Me.Handle, 0, 3, 68)
            Case "E"
                RegisterHotKey(Me.Handle, 0, 3, 69)
            Case "F"
                RegisterHotKey(Me.Handle, 0, 3, 70)
            Case "G"
                RegisterHotKey(Me.Handle, 0, 3, 71)
            Case "H"
                RegisterHotKey(Me.Handle, 0, 3, 72)
            Case "I"
                RegisterHotKey(Me.Handle, 0, 3, 73)
            Case "J"
                RegisterHotKey(Me.Handle, 0, 3, 74)
            Case "K"
                RegisterHotKey(Me.Handle, 0, 3, 75)
            Case "L"
                RegisterHotKey(Me.Handle, 0, 3, 76)
            Case "M"
                RegisterHotKey(Me.Handle, 0, 3, 77)
            Case "N"
                RegisterHotKey(Me.Handle, 0, 3, 78)
            Case "O"
                RegisterHotKey(Me.Handle, 0, 3, 79)
            Case "P"
                RegisterHotKey(Me.Handle, 0, 3, 80)
            Case "Q"
                RegisterHotKey(Me.Handle, 0, 3, 81)
            Case "R"
                RegisterHotKey(Me.Handle, 0, 3, 82)
            Case "S"
                RegisterHotKey(Me.Handle, 0, 3, 83)
            Case "T"
                RegisterHotKey(Me.Handle, 0, 3, 84)
            Case "U"
                RegisterHotKey(Me.Handle, 0, 3, 85)
            Case "V"
                RegisterHotKey(Me.Handle, 0, 3, 86)
            Case "W"
                RegisterHotKey(Me.Handle, 0, 3, 87)
            Case "X"
                RegisterHotKey(Me.Handle, 0, 3, 88)
            Case "Y"
                RegisterHotKey(Me.Handle, 0, 3, 89)
            Case "Z"
                RegisterHotKey(Me.Handle, 0, 3, 90)
        End Select
        ' Timer1 is started and Timer2 stopped while the window is hidden, and WndProc stops
        ' Timer1 again when the hotkey brings the window back.
        Timer1.Enabled = True
        Timer2.Enabled = False
        Me.Hide()
    End Sub
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_HOTKEY Then
            ' The hotkey is released as soon as it fires, so it works once per hide. ljys_Click
            ' must run again to register it for the next hide.
            UnRegisterHotKey(Me.Handle, 0)
            Me.Show()
            Timer1.Enabled = False
            ' Stops Timer5 so allowance countdown and process closing pause while the window is
            ' shown.
            Timer5.Enabled = False
            ' Reloads blackProcess into the grid so it shows the ttimer values that Timer5
            ' decremented in the database while the window was hidden.
            Me.BlackProcessTableAdapter.Fill(Me.PclocksysDataSet.blackProcess)
        End If
        MyBase.WndProc(m)
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim mfilter As Integer
        Dim mfile As String
        Dim Processname As String
        Dim myOlDbDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim cnn As New System.Data.OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\pclocksys.mdb")
        Dim ds As New DataSet
        cnn.Open()
        myOlDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from mustrunlist", cnn)
        ' Each Fill loads the whole mustrunlist query into a separately named table, so all four
        ' tables hold the same rows. The loop below reads a different column position from each.
        myOlDbDataAdapter.Fill(ds, "Processname")
        myOlDbDataAdapter.Fill(ds, "file")
        myOlDbDataAdapter.Fill(ds, "runbykey")
        myOlDbDataAdapter.Fill(ds, "runbynokey")
        mfilter = 1
        Dim i As Int32 = 0
        Processname = "  "
        mfile = "  "
        Dim runbykey As String = "  "
        Dim runbynonkey As String = "  "
        ' Reading Rows(i) beyond the last row raises an error that jumps to errcode. That is how
        ' the endless Do loop ends, and an empty table ends it on the first pass. An error on an
        ' earlier row, such as an empty column or a file that cannot be run, passes over that row.
        On Error GoTo errcode
nextrow:
        Do
            runbynonkey = ds.Tables("runbynokey").Rows(i).Item(5)
            runbykey = ds.Tables("runbykey").Rows(i).Item(4)
            mfile = ds.Tables("file").Rows(i).Item(3)
            Processname = ds.Tables("Processname").Rows(i).Item(2)
            ' The column values arrive as strings such as "True" and "False", which VB converts
            ' for this comparison with True. Rows with neither flag set are skipped.
            If runbynonkey = True Or runbykey = True Then
                Dim ps() As Process = Process.GetProcesses()
                Dim p As Process
                Dim pname As String = ""
                For Each p In ps
                    pname = p.ProcessName
                    pname = LCase(pname)
                    Processname = LCase(Processname)
                    ' Matching is a lowercase substring test, so a stored name of "note" counts as
                    ' running if "notepad" is running. Any one match sets mfilter to 0 and
                    ' prevents a launch.
                    If pname.IndexOf(Processname) <> -1 Then
                        mfilter = 0
                    End If
                Next

                If mfilter = 1 Then
                    ' When both flags are set, the file is launched whether the window is shown or
                    ' hidden. With only runbykey it launches only while the window is visible, and
                    ' with only runbynokey only while it is hidden.
                    If runbykey = True And runbynonkey = True And Me.Visible = True Then
                        Shell(mfile, vbMaximizedFocus)
                    Else

                        If runbykey = True And Me.Visible = True Then Shell(mfile, vbMaximizedFocus)
                        If runbynonkey = True And Me.Visible = False Then Shell(mfile, vbMaximizedFocus)

                    End If


                End If
                ' Resets the not-found flag so the next row starts its search fresh.
                mfilter = 1


            Else

            End If

            i = i + 1
        Loop


errcode:
        If i < ds.Tables("file").Rows.Count Then i = i + 1 : Resume nextrow
        cnn.Close()
        ' Task Manager is closed after each pass only when connectnetcheck is ticked.
        If connectnetcheck.Checked = True Then
            KillTaskManagerProcesses()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub hot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HotKeyTextBox.TextChanged
        ' Setting Text to "M" in the Else branch raises TextChanged again. That second call passes
        ' this check, so the reset does not loop.
        If HotKeyTextBox.Text <> "" AndAlso (Asc(HotKeyTextBox.Text) >= 65 And Asc(HotKeyTextBox.Text) <= 90) Then

        Else
            HotKeyTextBox.Text = "M"
            MsgBox("热键必须是A-Z之间的字母。", vbInformation, "MP2PC电脑卫士")
        End If
    End Sub


    Private Sub MustrunlistBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MustrunlistBindingSource.CurrentChanged

    End Sub


    Private Sub MustrunlistDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles MustrunlistDataGridView.CellContentClick

    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        ' Validate and EndEdit push pending grid edits into the dataset before UpdateAll writes
        ' every changed table back to the database.
        Me.Validate()
        Me.MustrunlistBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.PclocksysDataSet)

    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub MustrunlistDataGridView_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MustrunlistDataGridView.DragDrop
        Dim files As String() = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        ' Only a single dropped file is handled, and a drop of several files is ignored.
        If files.Length > 1 Then
            Exit Sub
        Else
            Dim fn As Object
            ' fn is the number of name-extraction passes: 1 for an ordinary file and 2 for a .lnk
            ' shortcut. The second pass works on the path returned by GetTargetPath.
            If Strings.Right(files(0), 4) <> ".lnk" Then
                fn = 1
            Else : fn = 2
            End If

            Dim oldname As String
            oldname = GetTargetPath(files(0))

            TextBox1.Text = ""
            TextBox2.Text = ""
            Dim pname As String
            Dim zhouxun As Integer
            Dim zhouliang As Integer
            pname = files(0)
            For zhouxun = 1 To fn

                If zhouxun = 2 Then
                    files(0) = oldname
                End If

                zhouliang = 1
                ' Scans the path from the end, first cutting the extension at the last dot and
                ' then keeping the text after the last backslash or slash. For "C:\Apps\game.exe",
                ' zhouliang 4 finds ".exe" and leaves "C:\Apps\game", then zhouliang 5 finds
                ' "\game" and leaves "game". The shortened string then ends the loop.
                Do
                    If Strings.Left(Strings.Right(files(0), zhouliang), 1) = "." Then
                        files(0) = Strings.Left(files(0), Len(files(0)) - zhouliang)
                    End If

                    If Strings.Left(Strings.Right(files(0), zhouliang), 1) Like "[\/]" Then
                        files(0) = Strings.Right(files(0), zhouliang - 1)

                        If zhouxun = 1 Then
                            TextBox1.Text = files(0)
                        End If

                        If zhouxun = 2 Then
                            TextBox2.Text = files(0)
                        End If
                    End If

                    zhouliang = zhouliang + 1
                Loop While Len(files(0)) - zhouliang >= 0
            Next

            ' For a plain file the process name is taken to be the same as the file name without
            ' its extension. This matches Process.ProcessName, which has no ".exe".
            If fn = 1 Then
                TextBox2.Text = TextBox1.Text
            End If


            If TextBox1.Text = "" Or TextBox2.Text = "" Then
                MsgBox("无法加入禁止运行名单，因为没找到软件名或进程名。", vbOKOnly, "操作失败")
                Exit Sub
            End If

            Dim mycn As New System.Data.OleDb.OleDbConnection
            mycn.ConnectionString = "provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath() + "\pclocksys.mdb"
            mycn.Open()
            ' OLE DB binds "?" placeholders by position, so the parameters must be added in column
            ' order. Their names are not used for matching.
            Dim mycmd As New System.Data.OleDb.OleDbCommand("insert into mustrunlist(name,Processname,file) values(?,?,?)", mycn)
            mycmd.Parameters.AddWithValue("@name", TextBox1.Text)
            mycmd.Parameters.AddWithValue("@Processname", TextBox2.Text)
            mycmd.Parameters.AddWithValue("@file", pname)
            Dim r As Integer
            r = mycmd.ExecuteNonQuery()
            mycn.Close()
            mycmd = Nothing
            mycn = Nothing
            If r > 0 Then
                MsgBox("软件名为 " & TextBox1.Text & Chr(13) & "进程名为 " & TextBox2.Text & Chr(13) & " 被成功添加到禁止运行软件名单中。" & Chr(13) & Chr(13) & "系统不能100%确保进程的真实性，" & Chr(13) & "请自行检验或手工输入真实的进程名。", vbInformation, "成功")
            Else
                MsgBox("操作失败", vbOKOnly, "操作失败")
            End If
            ' Reloads the grid so the newly inserted row appears.
            Me.MustrunlistTableAdapter.Fill(Me.PclocksysDataSet.mustrunlist)
        End If
    End Sub

    Private Sub MustrunlistDataGridView_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MustrunlistDataGridView.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub tjzcm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdActionButton.Click
        ' The code entered is valid only if it equals the hash string that getStrMd5Hash returns
        ' for the first input wrapped in the two fixed salt strings.
        If SecondInputTextBox.Text = getStrMd5Hash("REG_SALT_PREFIX" & FirstInputTextBox.Text & "REG_SALT_SUFFIX") Then
            Dim mycn As New System.Data.OleDb.OleDbConnection
            mycn.ConnectionString = "provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath() + "\pclocksys.mdb"
            mycn.Open()
            ' Stores the accepted code in the single settings row whose 编号 is 1. If no row
            ' matches, r is 0 and the failure message is shown.
            Dim mycmd As New System.Data.OleDb.OleDbCommand("update sys set zcode = ? where 编号 = 1", mycn)
            mycmd.Parameters.AddWithValue("@zcode", SecondInputTextBox.Text)
            Dim r As Integer
            r = mycmd.ExecuteNonQuery()
            mycn.Close()
            mycmd = Nothing
            mycn = Nothing
            If r > 0 Then
                MsgBox("恭喜您，软件已经注册成功。", vbOKOnly + 0, "注册成功")
                Label21.Visible = False
                Label22.Visible = False
                Label1.Visible = True
                FirstInputTextBox.Visible = False
                SecondInputTextBox.Visible = False
                ThirdActionButton.Visible = False
                ' Timer6 checks for this exact label text to decide that registration has
                ' happened.
                StatusLabel.Text = "A计划"
                Timer6.Enabled = True
            Else
                MsgBox("注册失败，发生未知错误。", vbOKOnly + 0, "注册失败")
            End If
            SaveSettings()
        Else
            MsgBox("注册失败，注册码错误。", vbOKOnly + 0, "注册失败")
        End If

    End Sub


    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        System.Diagnostics.Process.Start("http://www.guard-support.example/fuwuyuzhichi/")
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' Once the label holds the registered value, the timer switches itself off. Otherwise it
        ' calls Show on ad at each tick.
        If StatusLabel.Text = "A计划" Then
            Timer6.Enabled = False
        Else
            ad.Show()
        End If

    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Dim myOlDbDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim cnn As New System.Data.OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\pclocksys.mdb")
        Dim ds As New DataSet
        cnn.Open()
        myOlDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from blackProcess", cnn)
        ' The same blackProcess rows are loaded three times under different table names, and the
        ' loop reads one column position from each.
        myOlDbDataAdapter.Fill(ds, "closeit")
        myOlDbDataAdapter.Fill(ds, "Processname")
        myOlDbDataAdapter.Fill(ds, "ttimer")

        Dim ucmd As System.Data.OleDb.OleDbCommand
        Dim ucn As System.Data.OleDb.OleDbConnection
        ucn = New System.Data.OleDb.OleDbConnection

        ucn.ConnectionString = "provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\pclocksys.mdb"
        ucn.Open()

        Dim i As Integer = 0
        Dim Processname As String = "  "
        Dim closeit As String = "  "
        Dim mtmp As String
        On Error GoTo errcode
        Do
            Dim usecond As Long
            usecond = Int(ds.Tables("ttimer").Rows(i).Item(4))
            closeit = ds.Tables("closeit").Rows(i).Item(3)
            Processname = (ds.Tables("Processname").Rows(i).Item(2))
            ' Only rows whose closeit column converts to True are enforced.
            If closeit = True Then

                Dim ps() As Process = Process.GetProcesses()
                Dim p As Process
                Dim pname As String = ""
                Dim ppname As String
                For Each p In ps
                    pname = p.ProcessName
                    ppname = pname
                    pname = LCase(pname)
                    mtmp = LCase(Processname)
                    If pname.IndexOf(mtmp) <> -1 Then

                        ' ttimer is an allowance that drops by one per tick per matching process.
                        ' Starting at 3, a running program brings it to 2, 1 and 0 over three
                        ' ticks, and on the fourth tick it is below 1 and the program is closed.
                        If usecond < 1 Then
                            CurrentProcessName = ppname
                            KillMatchingProcesses()
                        Else
                            '允许在使用时长前台的情况下使用软件 否则将强行关闭
                            '统计使用时间
                            ucmd = New System.Data.OleDb.OleDbCommand("update blackProcess set ttimer = ttimer -1 where Processname = ?", ucn)
                            ucmd.Parameters.AddWithValue("@Processname", Processname)
                            ucmd.ExecuteNonQuery()
                            ucmd = Nothing
                            SaveSettings()
                        End If
                    End If

                    ' Task Manager is checked against each process in the list, but only while at
                    ' least one closeit row is being processed.
                    If pname.IndexOf("taskmgr") <> -1 Or pname.IndexOf("TASKMGR") <> -1 Then
                        KillTaskManagerProcesses()
                    End If

                Next
            Else

            End If


            i = i + 1
        Loop


errcode:
        ucn.Close()
        cnn.Close()
    End Sub

    Private Sub ts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ts.Click
        If ts.Text = "开始定时提醒" Then
            ' "n" in DateAdd means minutes, and Val gives 0 for text that is not a number.
            ' Entering 15 at 10:00 makes the reminder due at 10:15, and blank text makes it due at
            ' once.
            ScheduledReminderTime = DateAdd("n", Val(sjjg.Text), Now)
            txTimer.Enabled = True
            ts.Text = "取消定时提醒"
        Else
            txTimer.Enabled = False
            ts.Text = "开始定时提醒"
        End If
    End Sub

    Private Sub txTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txTimer.Tick
        ' The timer keeps running after the due time, so ReminderForm is shown again on every later tick
        ' until the button cancels it.
        If Now >= ScheduledReminderTime Then

            ReminderForm.nr.Text = tsnr.Text
            ReminderForm.Show()
        End If

    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton14.Click
        Me.Validate()

        Me.DdtxBindingSource.EndEdit()
        ' After saving, ddtx is reloaded so the grid reflects what the database now holds.
        Me.TableAdapterManager.UpdateAll(Me.PclocksysDataSet)
        Me.DdtxTableAdapter.Fill(Me.PclocksysDataSet.ddtx)

    End Sub

    Private Sub ddtxTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddtxTimer.Tick
        Dim rqsj As String
        Dim tsxx As String
        Dim i As Integer
        Dim myOlDbDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim cnn As New System.Data.OleDb.OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\pclocksys.mdb")
        Dim ds As New DataSet
        cnn.Open()
        ' Selects only reminders whose rqsj date is at or before the database's current time. Rows
        ' stay due until their date is changed or they are deleted.
        myOlDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter("select * from ddtx where rqsj <= now", cnn)
        myOlDbDataAdapter.Fill(ds, "rqsj")
        myOlDbDataAdapter.Fill(ds, "tsxx")
        myOlDbDataAdapter.Fill(ds, "zxml")
        i = 0
        rqsj = "  "
        tsxx = "  "
        Dim zxml As String = "99999"
        On Error GoTo errcode
        ' ddtx is shown with each due row's message and time, and the row's command is run when
        ' its ycml is ticked. The loop ends when reading past the last row jumps to errcode, and
        ' when no rows are due nothing is shown. A message or command left empty reads as "", and
        ' a row whose command cannot be run is passed over.
nextrow:
        Do
            zxml = ds.Tables("zxml").Rows(i).Item(3).ToString()
            tsxx = ds.Tables("tsxx").Rows(i).Item(2).ToString()
            rqsj = ds.Tables("rqsj").Rows(i).Item(1)
            ddtx.sj.Text = rqsj
            ddtx.nr.Text = tsxx
            ddtx.Show()
            If ds.Tables("zxml").Rows(i).Item(4) = True Then Shell(zxml)
            i = i + 1
        Loop

errcode:
        If i < ds.Tables("zxml").Rows.Count Then i = i + 1 : Resume nextrow
        cnn.Close()
    End Sub

End Class
