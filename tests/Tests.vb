' One test a job, through Form1 as the program starts it.
Public Module Tests

    ''' <summary>
    ''' Each stored setting is written into the sys row before Form1 starts, so the checks below
    ''' show what its load reads back; the flags that this update leaves alone must still come up
    ''' unticked, and sysrun = 1 must also put the executable's path under the per-user Run key as
    ''' the value named pclock.
    ''' </summary>
    Public Sub StartLoadsStoredSettings()
        Sql("update sys set sysrun = 1, connectnet = 1, lmd = 80, hotkey = 'K' where 编号 = 1")
        Dim main = StartProgram()
        Check(main.Visible And main.StatusLabel.Text = "A计划(未注册)", "window shown unregistered")
        Check(main.sysruncheck.Checked And main.connectnetcheck.Checked And Not main.remotesvrcheck.Checked, "flags as stored")
        Check(main.lmdbar.Value = 80 And main.HotKeyTextBox.Text = "K", "slider and hotkey as stored")
        Check(main.FirstInputTextBox.Text.Length = 32, "machine code shown")
        Check(My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("pclock") = Application.ExecutablePath, "starts with the system")
    End Sub

    ''' <summary>
    ''' The settings are changed only in the controls and saved once through Button3. Then a fresh
    ''' start of Form1 must show them again, which proves they went to the database and not just to
    ''' the form.
    ''' </summary>
    Public Sub SaveSettingsSurvivesRestart()
        Dim main = StartProgram()
        main.remotesvrcheck.Checked = True
        main.inputunlockCheck.Checked = True
        main.SilentStartCheckBox.Checked = False
        main.lmdbar.Value = 25
        main.HotKeyTextBox.Text = "Q"
        Click(main.Button3)
        StopProgram()
        main = StartProgram()
        Check(main.remotesvrcheck.Checked And main.inputunlockCheck.Checked And Not main.sysruncheck.Checked, "flags restored")
        Check(main.lmdbar.Value = 25 And main.HotKeyTextBox.Text = "Q", "slider and hotkey restored")
    End Sub

    ''' <summary>
    ''' The wrong code has the same 32-character length as the machine code shown at start, so it is
    ''' refused for its value and not for its length. The status must stay unregistered and no zcode
    ''' may be stored.
    ''' </summary>
    Public Sub WrongRegistrationCodeIsRejected()
        Dim main = StartProgram()
        main.SecondInputTextBox.Text = "0123456789abcdef0123456789abcdef"
        Click(main.ThirdActionButton)
        Check(Messages.Contains("注册失败，注册码错误。") And main.StatusLabel.Text = "A计划(未注册)", "wrong code rejected")
        Check(Sql("select zcode from sys") = "", "no code stored")
    End Sub

    ''' <summary>
    ''' Clearing the hotkey box must bring up the letter rule and put M back. Running in the
    ''' background must hide the window, turn Timer1 on and Timer2 off. The short pump before
    ''' xdotool lets the hotkey take effect before Ctrl+Alt+M is sent; afterwards both Timer1 and
    ''' Timer5 must be off again.
    ''' </summary>
    Public Sub HotkeyHidesAndBringsBackTheWindow()
        Dim main = StartProgram()
        main.HotKeyTextBox.Text = ""
        Check(Messages.Contains("热键必须是A-Z之间的字母。") And main.HotKeyTextBox.Text = "M", "empty letter reset to M")
        Click(main.RunInBackgroundButton)
        Check(Messages.Contains("按 ALT + CTRL + M 键唤出主界面") And Not main.Visible And main.Timer1.Enabled And Not main.Timer2.Enabled, "hidden behind the hotkey")
        Pump(300)
        Diagnostics.Process.Start("xdotool", "key ctrl+alt+m").WaitForExit()
        Check(Pump(3000, Function() main.Visible) And Not main.Timer1.Enabled And Not main.Timer5.Enabled, "the hotkey shows the window")
    End Sub

    ''' <summary>
    ''' With jmqd = 1 the program starts silently. The stored letter K, not the default M, must be
    ''' the one that is live from the start.
    ''' </summary>
    Public Sub StoredHotkeyIsRegisteredAtStart()
        Sql("update sys set hotkey = 'K', jmqd = 1 where 编号 = 1")
        Dim main = StartProgram()
        Check(main.SilentStartCheckBox.Checked And main.Timer1.Enabled And Not main.Timer2.Enabled, "silent start registers the hotkey")
        main.Hide()
        Diagnostics.Process.Start("xdotool", "key ctrl+alt+k").WaitForExit()
        Check(Pump(3000, Function() main.Visible), "Ctrl+Alt+K shows the window")
    End Sub

    ''' <summary>
    ''' Without a silent start, the first Timer2 tick must turn Timer2 off and Timer1 on. It must
    ''' also register the stored letter J.
    ''' </summary>
    Public Sub FirstTimer2TickRegistersTheStoredHotkey()
        Sql("update sys set hotkey = 'J' where 编号 = 1")
        Dim main = StartProgram()
        Check(Pump(3000, Function() Not main.Timer2.Enabled) And main.Timer1.Enabled, "first tick switches the timers")
        main.Hide()
        Diagnostics.Process.Start("xdotool", "key ctrl+alt+j").WaitForExit()
        Check(Pump(3000, Function() main.Visible), "Ctrl+Alt+J shows the window")
    End Sub

    ''' <summary>
    ''' Timer6's interval is cut to 100 ms so the notice comes up within the pump. Its label must
    ''' carry Label19's text, which must not be blank.
    ''' </summary>
    Public Sub UnregisteredNoticeShowsEachInterval()
        Dim main = StartProgram()
        main.Timer6.Interval = 100
        Check(Pump(2000, Function() Global.pclock.My.MyProject.Forms.ad.Visible) And Global.pclock.My.MyProject.Forms.ad.Label1.Text = main.Label19.Text And main.Label19.Text <> "", "ad shows Label19's notice")
    End Sub

    ''' <summary>
    ''' Expected group_concat traced row by row: pclka with ttimer 7 and closeit 0 gives pclka70,
    ''' pclkb is deleted, and the added pclkc with 3 and True gives pclkc31. A second save with a
    ''' row that has no process name must be refused with the save-failure message.
    ''' </summary>
    Public Sub BlacklistGridEditsAreSaved()
        Sql("insert into blackProcess (name, Processname, closeit, ttimer) values ('a', 'pclka', 0, 5), ('b', 'pclkb', 0, 5)")
        Dim main = StartProgram()
        Dim table = main.PclocksysDataSet.blackProcess
        table.Rows(0)("ttimer") = 7
        table.Rows(1).Delete()
        table.Rows.Add(Nothing, "c", "pclkc", True, 3)
        Click(main.BlackProcessBindingNavigatorSaveItem)
        Check(Sql("select group_concat(Processname || ttimer || closeit) from blackProcess") = "pclka70,pclkc31", "edits, deletes and inserts saved")
        table.Rows.Add(Nothing, "d", DBNull.Value, False, 0)
        Click(main.BlackProcessBindingNavigatorSaveItem)
        Check(Messages.Contains("保存信息失败！进程名称不可为空。限制运行时间必须为数字。"), "a row without a process name refused")
    End Sub

    ''' <summary>
    ''' The blacklist row names pclkvict, only the start of the running pclkvictim, and the test
    ''' still expects that process closed. Task manager must close too. The pclkallowed row has 5
    ''' left, so its process must live on.
    ''' </summary>
    Public Sub BlacklistedProcessAndTaskManagerAreClosed()
        Dim victim = StartOwnProcess("pclkvictim")
        Dim taskmgr = StartOwnProcess("taskmgr")
        Dim allowed = StartOwnProcess("pclkallowed")
        Sql("insert into blackProcess (name, Processname, closeit, ttimer) values ('v', 'pclkvict', 1, 0), ('a', 'pclkallowed', 1, 5)")
        Sql("update sys set connectnet = 1 where 编号 = 1")
        StartProgram()
        Check(Pump(6000, Function() victim.HasExited And taskmgr.HasExited), "blacklisted process and taskmgr closed")
        Check(Messages.Contains("对不起，本系统禁止运行该软件。您的软件尚未注册，注册后将不出现此提示信息") And Not allowed.HasExited, "only the used-up row's process closed, with its message")
        ' While allowed runs, the shell keeps starting and ending copies named pclkbrief.
        ' Processes then vanish during the program's scans, and a new taskmgr must still be
        ' closed; killing allowed ends the loop.
        Diagnostics.Process.Start("sh", "-c 'while kill -0 " & allowed.Id & " 2>/dev/null; do " & OwnProgram("pclkbrief") & " 0; done'")
        Pump(3000)
        taskmgr = StartOwnProcess("taskmgr")
        Check(Pump(6000, Function() taskmgr.HasExited), "taskmgr closed while short-lived processes come and go")
        allowed.Kill()
    End Sub

    ''' <summary>
    ''' Two copies run under one name against an allowance of 2. After the first drop it must read
    ''' 0, not 1, because each running copy takes one off in the same tick. Once the allowance is
    ''' used up, both copies must close.
    ''' </summary>
    Public Sub AllowanceCountsDownThenCloses()
        Dim victim = StartOwnProcess("pclkcounted"), twin = Diagnostics.Process.Start(victim.StartInfo.FileName, "60")
        Sql("insert into blackProcess (name, Processname, closeit, ttimer) values ('c', 'pclkcounted', 1, 2)")
        Dim main = StartProgram()
        main.Timer5.Interval = 500
        Check(Pump(8000, Function() Sql("select ttimer from blackProcess") < 2) And Sql("select ttimer from blackProcess") = 0, "both running copies counted down in one tick")
        Check(Pump(8000, Function() victim.HasExited And twin.HasExited), "closed once the allowance is used")
    End Sub

    ''' <summary>
    ''' The same edit, delete and insert as the blacklist test, saved through ToolStripButton7.
    ''' Expected: pclka with its file changed to /c, pclkb gone and pclkd/d added.
    ''' </summary>
    Public Sub MustRunGridEditsAreSaved()
        Sql("insert into mustrunlist (name, Processname, file, runbykey, runbynokey) values ('a', 'pclka', '/a', 0, 0), ('b', 'pclkb', '/b', 0, 0)")
        Dim main = StartProgram()
        Dim table = main.PclocksysDataSet.mustrunlist
        table.Rows(0)("file") = "/c"
        table.Rows(1).Delete()
        table.Rows.Add(Nothing, "d", "pclkd", "/d", False, False)
        Click(main.ToolStripButton7)
        Check(Sql("select group_concat(Processname || file) from mustrunlist") = "pclka/c,pclkd/d", "edits, deletes and inserts saved")
    End Sub

    ''' <summary>
    ''' The row is saved, changed and saved again, then deleted and saved. The change and the delete
    ''' only reach the database because the first save swapped the row's negative key for the id the
    ''' database gave (TakeNewId); the expected 1pclkkeep1 is id 1, the process name and runbykey 1.
    ''' </summary>
    Public Sub RowAddedInThisRunIsChangedThenDeleted()
        Dim main = StartProgram(), table = main.PclocksysDataSet.mustrunlist
        table.Rows.Add(Nothing, "keep", "pclkkeep", "/keep", False, False)
        Click(main.ToolStripButton7)
        table.Rows(0)("runbykey") = True
        Click(main.ToolStripButton7)
        Check(Sql("select group_concat(id || Processname || runbykey) from mustrunlist") = "1pclkkeep1", "the saved row changed")
        table.Rows(0).Delete()
        Click(main.ToolStripButton7)
        Check(Sql("select count(*) from mustrunlist") = 0, "the saved row deleted")
    End Sub

    ''' <summary>
    ''' Each value is typed while its control still has focus and is not committed, then saved. For
    ''' the grid, cell 2 is Processname, since the columns run id, name, Processname.
    ''' </summary>
    Public Sub ValueStillBeingEditedIsSaved()
        Sql("insert into ddtx (rqsj, tsxx, zxml, ycml) values ('2027-01-01 10:00:00', 'old', '', 0)")
        Sql("insert into mustrunlist (name, Processname, file, runbykey, runbynokey) values ('a', 'pclka', '/a', 0, 0)")
        Dim main = StartProgram(), grid = main.MustrunlistDataGridView
        main.TabControl0.SelectedTab = main.TabPage8
        main.ActiveControl = main.TsxxTextBox
        main.TsxxTextBox.Text = "meeting moved"
        Click(main.ToolStripButton14)
        Check(Sql("select tsxx from ddtx") = "meeting moved", "the text box's value saved")
        main.TabControl0.SelectedTab = main.TabPage7
        main.ActiveControl = grid
        grid.CurrentCell = grid.Rows(0).Cells(2)
        grid.BeginEdit(True)
        grid.EditingControl.Text = "pclknew"
        Click(main.ToolStripButton7)
        Check(Sql("select Processname from mustrunlist") = "pclknew", "the grid cell's value saved")
    End Sub

    ''' <summary>
    ''' The file column holds a path followed by the argument 60. The first row's folder does not
    ''' exist, and that must not stop the others. While the window is shown, only the runbykey row
    ''' may start. After a further pump there must still be just one copy, so a running program is
    ''' not launched again; it is killed at the end because StopProgram only closes forms.
    ''' </summary>
    Public Sub MustRunProgramIsRelaunched()
        Sql("insert into mustrunlist (name, Processname, file, runbykey, runbynokey) values ('g', 'pclkgone', '" & Folder & "gone/pclkgone 60', 1, 0), ('s', 'pclkshown', '" & OwnProgram("pclkshown") & " 60', 1, 0), ('h', 'pclkhidden', '" & OwnProgram("pclkhidden") & " 60', 0, 1)")
        StartProgram()
        Check(Pump(5000, Function() Running("pclkshown")), "runbykey program started while shown")
        Check(Not Running("pclkhidden"), "runbynokey program not started while shown")
        Pump(1500)
        Check(Diagnostics.Process.GetProcessesByName("pclkshown").Length = 1, "started once")
        Diagnostics.Process.GetProcessesByName("pclkshown")(0).Kill()
    End Sub

    ''' <summary>
    ''' A minimal shell link: the header sets only flag bit 1 (link info, no item id list). Inside
    ''' the link info, offset 16 points 28 bytes in at the target path, and offset 24 points one
    ''' byte past the path's zero, at the array's last byte, also zero. The suffix is therefore
    ''' empty and TargetPath is the path alone.
    ''' </summary>
    Public Sub DroppedProgramAndShortcutAreAdded()
        Dim main = StartProgram()
        Dim target = Text.Encoding.Default.GetBytes(OwnProgram("pclktarget.exe"))
        Dim lnk(76 + 28 + target.Length + 1) As Byte
        lnk(0) = &H4C : lnk(20) = 2 : lnk(76 + 16) = 28 : lnk(76 + 24) = 28 + target.Length + 1
        target.CopyTo(lnk, 76 + 28)
        Dim shortcut = IO.Path.Combine(Folder, "programs", "game.lnk")
        IO.File.WriteAllBytes(shortcut, lnk)
        ' OnDragDrop is protected, so it is called through reflection with a file-drop data
        ' object.
        Dim drop = Sub(files As String()) main.MustrunlistDataGridView.GetType().GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.MustrunlistDataGridView, {New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move)})
        drop({OwnProgram("pclkdropped.exe"), shortcut})
        Check(Sql("select count(*) from mustrunlist") = 0, "a drop of two files ignored")
        ' One file per drop: the executable gives its own name as both name and process name, and
        ' the shortcut gives game plus its target's name, each without extension.
        drop({OwnProgram("pclkdropped.exe")})
        drop({shortcut})
        Check(Sql("select group_concat(name || ',' || Processname) from mustrunlist") = "pclkdropped,pclkdropped,game,pclktarget", "names and process names inserted")
        Check(main.PclocksysDataSet.mustrunlist.Rows.Count = 2 And Messages.Where(Function(m) m.StartsWith("软件名为 ")).Count() = 2, "shown, with the success message")
        ' Clearing the flags leaves the shortcut with no link info, so no target path is read and
        ' the drop must be refused.
        lnk(20) = 0
        IO.File.WriteAllBytes(shortcut, lnk)
        drop({shortcut})
        Check(Sql("select count(*) from mustrunlist") = 2 And Messages.Last() = "无法加入禁止运行名单，因为没找到软件名或进程名。", "a shortcut with no target refused")
    End Sub

    ''' <summary>
    ''' A blank interval must make the reminder pop up at once, and the button must then offer to
    ''' cancel. Button2 with an interval of 1 must snooze it about a minute, which the check gives
    ''' 10 seconds of slack. Setting ScheduledReminderTime to now forces the next pop-up, and
    ''' Button1 must stop the timer and reset the button.
    ''' </summary>
    Public Sub IntervalReminderPopsUpSnoozesAndStops()
        Dim main = StartProgram(), popup = Global.pclock.My.MyProject.Forms.ReminderForm
        main.sjjg.Text = ""
        main.tsnr.Text = "该喝水了"
        main.txTimer.Interval = 100
        Click(main.ts)
        Check(Pump(3000, Function() popup.Visible) And popup.nr.Text = "该喝水了" And main.ts.Text = "取消定时提醒", "blank interval pops up at once")
        main.sjjg.Text = "1"
        Click(popup.Button2)
        Check(Not popup.Visible And main.txTimer.Enabled And main.ScheduledReminderTime > Now.AddSeconds(50), "snoozed a minute")
        main.ScheduledReminderTime = Now
        Check(Pump(3000, Function() popup.Visible), "pops up again when due")
        Click(popup.Button1)
        Check(Not popup.Visible And Not main.txTimer.Enabled And main.ts.Text = "开始定时提醒", "stopped")
    End Sub

    ''' <summary>
    ''' The marker files are deleted first, so any left from an earlier run cannot pass the checks.
    ''' Four rows are a minute overdue and one is an hour ahead; only pclock6a's row is both due and
    ''' ticked. The row whose command is missing must not stop the others. The pop-up must end up
    ''' showing 提醒n, the last due row added.
    ''' </summary>
    Public Sub ScheduledRowSavedThenPopsUpAndRunsCommand()
        Dim main = StartProgram(), popup = Global.pclock.My.MyProject.Forms.ddtx, rows = main.PclocksysDataSet.ddtx.Rows
        For Each f In {"a", "b", "c"}
            IO.File.Delete("/tmp/pclock6" & f)
        Next
        rows.Add(Nothing, Now.AddMinutes(-1), "提醒a", "touch /tmp/pclock6a", True)
        rows.Add(Nothing, Now.AddMinutes(-1), "提醒m", "/tmp/pclock6gone", True)
        rows.Add(Nothing, Now.AddMinutes(-1), "提醒b", "touch /tmp/pclock6b", False)
        rows.Add(Nothing, Now.AddHours(1), "提醒c", "touch /tmp/pclock6c", True)
        rows.Add(Nothing, Now.AddMinutes(-1), "提醒n", DBNull.Value, False)
        Click(main.ToolStripButton14)
        main.ddtxTimer.Interval = 100
        Check(Pump(3000, Function() popup.Visible And IO.File.Exists("/tmp/pclock6a")) And popup.nr.Text = "提醒n" And CDate(popup.sj.Text) < Now, "due rows pop up, the later one not")
        Pump(300)
        Check(Not IO.File.Exists("/tmp/pclock6b") And Not IO.File.Exists("/tmp/pclock6c"), "only the ticked due command runs")
    End Sub

    ''' <summary>
    ''' The data array holds 200,001 seeded random bytes. The buttons are enabled by the test itself
    ''' because PerformClick does nothing on a disabled button. The two done messages must be the
    ''' only ones, in this order.
    ''' </summary>
    Public Sub EncryptThenDecryptGivesSameBytes()
        Dim main = StartProgram(), f = IO.Path.Combine(IO.Path.GetTempPath(), "pclock7.bin"), data(200000) As Byte
        Call New Random(7).NextBytes(data)
        IO.File.WriteAllBytes(f, data)
        main.txtFileToEncrypt.Text = f : main.txtDestinationEncrypt.Text = f & ".encrypt"
        main.txtPassEncrypt.Text = "密码7" : main.txtConPassEncrypt.Text = "密码7" : main.btnEncrypt.Enabled = True
        Click(main.btnEncrypt)
        Check(Not IO.File.ReadAllBytes(f & ".encrypt").SequenceEqual(data), "output differs")
        main.txtFileToDecrypt.Text = f & ".encrypt" : main.txtDestinationDecrypt.Text = f & ".out"
        main.txtPassDecrypt.Text = "密码7" : main.txtConPassDecrypt.Text = "密码7" : main.btnDecrypt.Enabled = True
        Click(main.btnDecrypt)
        Check(IO.File.ReadAllBytes(f & ".out").SequenceEqual(data) And main.pbStatus.Value = 100, "same bytes back")
        Check(Messages.SequenceEqual({"文件加密成功！", "文件解密成功！"}), "done messages")
    End Sub

    ''' <summary>
    ''' The mismatch must be refused before any output file exists, which is why a leftover one is
    ''' deleted first. Decrypting with the wrong password into the original file must be refused and
    ''' leave the file's text as it was.
    ''' </summary>
    Public Sub MismatchedConfirmationAndWrongPassword()
        Dim main = StartProgram(), f = IO.Path.Combine(IO.Path.GetTempPath(), "pclock7.txt")
        IO.File.WriteAllText(f, "pclock")
        IO.File.Delete(f & ".encrypt")
        main.txtFileToEncrypt.Text = f : main.txtDestinationEncrypt.Text = f & ".encrypt"
        main.txtPassEncrypt.Text = "a" : main.txtConPassEncrypt.Text = "b" : main.btnEncrypt.Enabled = True
        Click(main.btnEncrypt)
        Check(Messages.Contains("两次输入的密码不一致！") And Not IO.File.Exists(f & ".encrypt"), "mismatch refused")
        main.txtConPassEncrypt.Text = "a"
        Click(main.btnEncrypt)
        main.txtFileToDecrypt.Text = f & ".encrypt" : main.txtDestinationDecrypt.Text = f
        main.txtPassDecrypt.Text = "c" : main.txtConPassDecrypt.Text = "c" : main.btnDecrypt.Enabled = True
        Click(main.btnDecrypt)
        Check(Messages.Contains("密码错误，无法解密文件。") And IO.File.ReadAllText(f) = "pclock", "wrong password refused, file kept")
    End Sub
End Module
