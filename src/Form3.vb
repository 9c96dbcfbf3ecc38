' A helper window of the main form, closed along with it (Form1_FormClosed).
Public Class Form3
    Inherits System.Windows.Forms.Form
End Class
