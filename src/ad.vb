' The notice that Timer6 shows while this copy is unregistered, with the text of Label19.
Public Class ad
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.Red, .TextAlign = ContentAlignment.MiddleCenter}

    Public Sub New()
        Text = "MP2PC电脑卫士"
        ClientSize = New Size(420, 90)
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
        Controls.Add(Label1)
    End Sub

    Private Sub ad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = Form1.Label19.Text
    End Sub
End Class
