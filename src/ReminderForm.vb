' Both buttons hide the dialog; Button1 stops Form1.txTimer, while Button2 restarts it after
' setting Form1.ScheduledReminderTime to Form1.sjjg minutes past now.
Public Class ReminderForm
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.txTimer.Enabled = False
        Form1.ts.Text = "开始定时提醒"
        Me.Hide()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.txTimer.Enabled = False
        ' Val reads leading digits, so "5 min" gives 5 and non-numeric text gives 0, meaning now.
        Form1.ScheduledReminderTime = DateAdd("n", Val(Form1.sjjg.Text), Now)
        Form1.txTimer.Enabled = True
        Me.Hide()
    End Sub
End Class
