''' <summary>
''' Trace output of the reports.
''' </summary>
Public Module DebugTrace
    ''' <summary>Writes text to the debug trace.</summary>
    Public Sub DebugStream(ByVal text As String)
        Debug.WriteLine(text)
    End Sub

    ''' <summary>Writes an error caught in procedure of source to the trace.</summary>
    Public Sub LogError(ByVal source As String, ByVal procedure As String, ByVal number As Integer, ByVal description As String)
        Trace.WriteLine(source & "." & procedure & ": error " & number.ToString() & ": " & description)
    End Sub
End Module
