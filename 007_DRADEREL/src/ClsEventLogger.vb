''' <summary>
''' The event log of database changes.
''' </summary>
Public Class ClsEventLogger

    ''' <summary>
    ''' Records the statement in the trace log and returns it to be run.
    ''' </summary>
    Public Shared Function GetEventDetails(ByVal sql As String) As String
        Trace.WriteLine("DRADEREL: " & sql)
        Return sql
    End Function

    Public Shared Function GetEventDetails(ByVal batch As SqlBatch) As SqlBatch
        Trace.WriteLine("DRADEREL: " & batch.Text)
        Return batch
    End Function

End Class
