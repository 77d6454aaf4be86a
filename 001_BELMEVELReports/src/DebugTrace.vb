''' <summary>
''' Trace output of the reports.
''' </summary>
Public Module DebugTrace
    ''' <summary>Writes text to the debug trace.</summary>
    Public Sub DebugStream(ByVal text As String)
        Debug.WriteLine(text)
    End Sub
End Module
