' The popup of a due scheduled reminder (ddtxTimer_Tick): its time in sj and its message in nr.
Public Class ddtx
    Inherits System.Windows.Forms.Form

    Friend WithEvents sj As New Label With {.Dock = DockStyle.Top}
    Friend WithEvents nr As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True}

    Public Sub New()
        Text = "事件提醒"
        ClientSize = New Size(360, 160)
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
        Controls.Add(nr)
        Controls.Add(sj)
    End Sub
End Class
