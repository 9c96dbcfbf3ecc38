' One test a job, through Form1 as the program starts it.
Public Module Tests

    Public Sub StartLoadsStoredSettings()
        Sql("update sys set sysrun = 1, connectnet = 1, lmd = 80, hotkey = 'K' where 编号 = 1")
        Dim main = StartProgram()
        Check(main.Visible And main.StatusLabel.Text = "A计划(未注册)", "window shown unregistered")
        Check(main.sysruncheck.Checked And main.connectnetcheck.Checked And Not main.remotesvrcheck.Checked, "flags as stored")
        Check(main.lmdbar.Value = 80 And main.HotKeyTextBox.Text = "K", "slider and hotkey as stored")
        Check(main.FirstInputTextBox.Text.Length = 32, "machine code shown")
        Check(My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("pclock") = Application.ExecutablePath, "starts with the system")
    End Sub

    Public Sub SaveSettingsSurvivesRestart()
        Dim main = StartProgram()
        main.remotesvrcheck.Checked = True
        main.inputunlockCheck.Checked = True
        main.RegistrationCheckBox.Checked = False
        main.lmdbar.Value = 25
        main.HotKeyTextBox.Text = "Q"
        Click(main.Button3)
        StopProgram()
        main = StartProgram()
        Check(main.remotesvrcheck.Checked And main.inputunlockCheck.Checked And Not main.sysruncheck.Checked, "flags restored")
        Check(main.lmdbar.Value = 25 And main.HotKeyTextBox.Text = "Q", "slider and hotkey restored")
    End Sub

    Public Sub WrongRegistrationCodeIsRejected()
        Dim main = StartProgram()
        main.SecondInputTextBox.Text = "0123456789abcdef0123456789abcdef"
        Click(main.ThirdActionButton)
        Check(Messages.Contains("注册失败，注册码错误。") And main.StatusLabel.Text = "A计划(未注册)", "wrong code rejected")
        Check(Sql("select zcode from sys") = "", "no code stored")
    End Sub

    Public Sub HotkeyHidesAndBringsBackTheWindow()
        Dim main = StartProgram()
        main.HotKeyTextBox.Text = ""
        Check(Messages.Contains("热键必须是A-Z之间的字母。") And main.HotKeyTextBox.Text = "M", "empty letter reset to M")
        Click(main.SecondActionButton)
        Check(Messages.Contains("按 ALT + CTRL + M 键唤出主界面") And Not main.Visible And main.Timer1.Enabled And Not main.Timer2.Enabled, "hidden behind the hotkey")
        Pump(300)
        Diagnostics.Process.Start("xdotool", "key ctrl+alt+m").WaitForExit()
        Check(Pump(3000, Function() main.Visible) And Not main.Timer1.Enabled And Not main.Timer5.Enabled, "the hotkey shows the window")
    End Sub

    Public Sub StoredHotkeyIsRegisteredAtStart()
        Sql("update sys set hotkey = 'K', jmqd = 1 where 编号 = 1")
        Dim main = StartProgram()
        Check(main.RegistrationCheckBox.Checked And main.Timer1.Enabled And Not main.Timer2.Enabled, "silent start registers the hotkey")
        main.Hide()
        Diagnostics.Process.Start("xdotool", "key ctrl+alt+k").WaitForExit()
        Check(Pump(3000, Function() main.Visible), "Ctrl+Alt+K shows the window")
    End Sub

    Public Sub FirstTimer2TickRegistersTheStoredHotkey()
        Sql("update sys set hotkey = 'J' where 编号 = 1")
        Dim main = StartProgram()
        Check(Pump(3000, Function() Not main.Timer2.Enabled) And main.Timer1.Enabled, "first tick switches the timers")
        main.Hide()
        Diagnostics.Process.Start("xdotool", "key ctrl+alt+j").WaitForExit()
        Check(Pump(3000, Function() main.Visible), "Ctrl+Alt+J shows the window")
    End Sub

    Public Sub UnregisteredNoticeShowsEachInterval()
        Dim main = StartProgram()
        main.Timer6.Interval = 100
        Check(Pump(2000, Function() Global.pclock.My.MyProject.Forms.ad.Visible) And Global.pclock.My.MyProject.Forms.ad.Label1.Text = main.Label19.Text And main.Label19.Text <> "", "ad shows Label19's notice")
    End Sub
End Module
