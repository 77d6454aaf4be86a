''' <summary>
''' A read-only ADO recordset opened on a query at construction: the reports read its Fields,
''' move through it and close it with CloseRecordset.
''' </summary>
Public Class ADORecordset
    Inherits ADODB.Recordset

    ''' <summary>Opens the query sSQL over a connection made from connectionString.</summary>
    Public Sub New(ByVal connectionString As String, ByVal sSQL As String)
        Open(sSQL, connectionString)
    End Sub

    ''' <summary>Closes the recordset if it is open.</summary>
    Public Sub CloseRecordset()
        If State <> ADODB.ObjectStateEnum.adStateClosed Then Close()
    End Sub
End Class
