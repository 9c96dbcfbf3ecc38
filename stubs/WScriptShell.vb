' Stand-in for Windows Script Host's WScript.Shell, which CreateObject makes here: only
' CreateShortcut(...).TargetPath, read from the shell link (.lnk) file itself.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(ByVal PathLink As String) As WScriptShortcut
        Return New WScriptShortcut(PathLink)
    End Function
End Class

Public Class WScriptShortcut
    Public ReadOnly TargetPath As String = ""

    ''' <summary>
    ''' A shell link: a 76-byte header whose flags at 20 tell whether an item id list (bit 0) and
    ''' a link info (bit 1) follow. The link info holds, at the offsets it gives, the local base
    ''' path and the common path suffix, both zero-ended ANSI strings, that make up the target.
    ''' </summary>
    Public Sub New(ByVal PathLink As String)
        Dim data As Byte() = IO.File.ReadAllBytes(PathLink)
        Dim flags As Integer = BitConverter.ToInt32(data, 20)
        Dim pos As Integer = 76
        If (flags And 1) <> 0 Then pos += 2 + BitConverter.ToUInt16(data, pos)
        If (flags And 2) = 0 Then Return
        TargetPath = AnsiAt(data, pos + BitConverter.ToInt32(data, pos + 16)) & AnsiAt(data, pos + BitConverter.ToInt32(data, pos + 24))
    End Sub

    Private Shared Function AnsiAt(ByVal data As Byte(), ByVal start As Integer) As String
        Dim last As Integer = Array.IndexOf(data, CByte(0), start)
        Return Text.Encoding.Default.GetString(data, start, last - start)
    End Function
End Class
