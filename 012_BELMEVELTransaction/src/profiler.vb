''' <summary>Timing marks of the screens, written to the debug output.</summary>
Public Module profiler
    Public Sub Profile(ByVal mark As String)
        Debug.WriteLine(Date.Now.ToString("HH:mm:ss.fff") & " " & mark)
    End Sub
End Module
