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
End Module
