''' <summary>
''' Holds a file trace listener; Add accepts exception and message strings.
''' </summary>
Public Class LogFile
    Dim sLog As Logging.FileLogTraceListener

    Public Sub Add(ByVal exception As String, ByVal str As String)

    End Sub

End Class
