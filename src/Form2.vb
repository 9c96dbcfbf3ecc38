' The lock screen that Timer2 shows while the dongle is present and screen lock is ticked:
' borderless, maximized over the whole screen and above every other window.
Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        WindowState = FormWindowState.Maximized
        TopMost = True
        ShowInTaskbar = False
        BackColor = Color.Black
    End Sub
End Class
