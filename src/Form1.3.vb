' Reads a hotkey letter from a Jet settings database next to the executable and shows it in a text
' box. It then registers Ctrl+Alt plus that letter as a system-wide hotkey tied to this form's
' window. The text box is both the display and the value the registration reads. After
' registering, control passes to Timer1 and Timer2 is disabled.
Imports System.Data
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub LoadHotkeyAndRegister()
        ' The path is built from the executable's folder, not the current working directory.
        Dim myCon As New OleDbConnection("provider=microsoft.jet.oledb.4.0;data source=" + Application.StartupPath + "\pclocksys.mdb")
        Dim myDataSet As New DataSet()
        Dim myDataAdapter As OleDbDataAdapter
        myCon.Open()
        myDataAdapter = New OleDb.OleDbDataAdapter("select * from sys", myCon)
        myDataAdapter.Fill(myDataSet, "hotkey")
        ' The letter comes from the eighth column (index 7) of the first row, so the sys table
        ' needs at least one row and eight columns.
        Me.HotKeyTextBox.Text = myDataSet.Tables("hotkey").Rows(0).Item(7)
        myCon.Close()
        ' Only one uppercase letter matches. Lowercase, empty or longer text registers nothing,
        ' yet the timers are still switched.
        Select Case Me.HotKeyTextBox.Text
            Case "A"
                ' Modifier 2 + 1 = 3 combines MOD_CONTROL and MOD_ALT, and id 0 names the hotkey.
                ' Asc("A") = 65 is also A's virtual-key code.
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("A"))
            Case "B"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("B"))
            Case "C"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("C"))
            Case "D"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("D"))
            Case "E"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("E"))
            Case "F"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("F"))
            Case "G"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("G"))
            Case "H"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("H"))
            Case "I"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("I"))
            Case "J"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("J"))
            Case "K"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("K"))
            Case "L"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("L"))
            Case "M"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("M"))
            Case "N"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("N"))
            Case "O"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("O"))
            Case "P"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("P"))
            Case "Q"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("Q"))
            Case "R"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("R"))
            Case "S"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("S"))
            Case "T"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("T"))
            Case "U"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("U"))
            Case "V"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("V"))
            Case "W"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("W"))
            Case "X"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("X"))
            Case "Y"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("Y"))
            Case "Z"
                RegisterHotKey(Me.Handle, 0, 2 + 1, Asc("Z"))
        End Select
        Me.Timer1.Enabled = True
        Me.Timer2.Enabled = False
    End Sub
    ''' <summary>
    ''' Encryption is labelled 1 and decryption 2.
    ''' </summary>
    Private Enum CryptoAction
        ActionEncrypt = 1
        ActionDecrypt = 2
    End Enum
End Class
