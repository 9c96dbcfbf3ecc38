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
        myCon.Close()
        ' The letter comes from the eighth column (index 7) of the first row, so the sys table
        ' needs at least one row and eight columns.
        Me.HotKeyTextBox.Text = myDataSet.Tables("hotkey").Rows(0).Item(7)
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

    ' Picks the file to encrypt. Its encrypted copy is proposed beside it, named with .encrypt added.
    Private Sub btnBrowseEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseEncrypt.Click
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtFileToEncrypt.Text = OpenFileDialog.FileName
            txtDestinationEncrypt.Text = OpenFileDialog.FileName & ".encrypt"
            btnChangeEncrypt.Enabled = True
            btnEncrypt.Enabled = True
        End If
    End Sub

    ' Picks the file to decrypt. Its decrypted copy drops the .encrypt extension, or adds .decrypt
    ' where the file has no such extension.
    Private Sub btnBrowseDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseDecrypt.Click
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            txtFileToDecrypt.Text = OpenFileDialog.FileName
            If LCase(IO.Path.GetExtension(OpenFileDialog.FileName)) = ".encrypt" Then
                txtDestinationDecrypt.Text = IO.Path.ChangeExtension(OpenFileDialog.FileName, Nothing)
            Else
                txtDestinationDecrypt.Text = OpenFileDialog.FileName & ".decrypt"
            End If
            btnChangeDecrypt.Enabled = True
            btnDecrypt.Enabled = True
        End If
    End Sub

    ' Keeps the destination's file name and picks another folder for it.
    Private Sub btnChangeEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeEncrypt.Click
        If FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            txtDestinationEncrypt.Text = IO.Path.Combine(FolderBrowserDialog.SelectedPath, IO.Path.GetFileName(txtDestinationEncrypt.Text))
        End If
    End Sub

    Private Sub btnChangeDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDecrypt.Click
        If FolderBrowserDialog.ShowDialog() = DialogResult.OK Then
            txtDestinationDecrypt.Text = IO.Path.Combine(FolderBrowserDialog.SelectedPath, IO.Path.GetFileName(txtDestinationDecrypt.Text))
        End If
    End Sub

    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        EncryptOrDecryptFile(txtFileToEncrypt.Text, txtDestinationEncrypt.Text, txtPassEncrypt.Text, txtConPassEncrypt.Text, CryptoAction.ActionEncrypt)
    End Sub

    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        EncryptOrDecryptFile(txtFileToDecrypt.Text, txtDestinationDecrypt.Text, txtPassDecrypt.Text, txtConPassDecrypt.Text, CryptoAction.ActionDecrypt)
    End Sub

    ' Checks the password against its confirmation, derives an AES key and IV from it, and encrypts
    ' or decrypts the whole file in blocks, showing the progress in pbStatus.
    Private Sub EncryptOrDecryptFile(ByVal source As String, ByVal destination As String, ByVal pass As String, ByVal conPass As String, ByVal action As CryptoAction)
        If pass = "" Or conPass = "" Then
            MsgBox("请输入密码并再次确认密码。", , "MP2PC电脑卫士")
            Exit Sub
        End If
        If pass <> conPass Then
            MsgBox("两次输入的密码不一致！", , "MP2PC电脑卫士")
            Exit Sub
        End If
        Dim derive As New Rfc2898DeriveBytes(pass, System.Text.Encoding.UTF8.GetBytes("pclocksys"), 1000)
        Dim aes As New RijndaelManaged()
        aes.Key = derive.GetBytes(32)
        aes.IV = derive.GetBytes(16)
        Dim transform As ICryptoTransform = If(action = CryptoAction.ActionEncrypt, aes.CreateEncryptor(), aes.CreateDecryptor())
        Dim buffer(65535) As Byte
        Dim count As Integer, done As Long
        Dim temp As String = destination & ".tmp"
        pbStatus.Value = 0
        Try
            Using input As New IO.FileStream(source, IO.FileMode.Open, IO.FileAccess.Read), output As New IO.FileStream(temp, IO.FileMode.Create), crypto As New CryptoStream(output, transform, CryptoStreamMode.Write)
                Do
                    count = input.Read(buffer, 0, buffer.Length)
                    crypto.Write(buffer, 0, count)
                    done += count
                    pbStatus.Value = If(input.Length = 0, 100, done * 100 \ input.Length)
                Loop While count > 0
            End Using
            ' The output goes to a temporary file first, so a wrong password leaves a file of the
            ' destination's name as it was.
            IO.File.Delete(destination)
            IO.File.Move(temp, destination)
        Catch ex As CryptographicException
            ' With a wrong password the padding of the last block does not decrypt.
            MsgBox("密码错误，无法解密文件。", , "MP2PC电脑卫士")
            Exit Sub
        Finally
            If IO.File.Exists(temp) Then IO.File.Delete(temp)
        End Try
        MsgBox(If(action = CryptoAction.ActionEncrypt, "文件加密成功！", "文件解密成功！"), , "MP2PC电脑卫士")
    End Sub
End Class
