' Stand-in for the USB dongle's library (SoftKeyYT88): there is no dongle here, so FindPort_2
' finds none, returns 0 and leaves the device path empty.
Public Class SoftKeyYT88
    Public Shared Function FindPort_2(ByVal start As Integer, ByVal in_data As Integer, ByVal verf_data As Integer, ByRef OutPath As String) As Integer
        OutPath = ""
        Return 0
    End Function
End Class
