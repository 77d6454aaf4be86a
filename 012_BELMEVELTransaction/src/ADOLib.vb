''' <summary>ADO helpers of the screens that read through ADODB recordsets.</summary>
Public Module ADOLib
    ''' <summary>Opens the recordset on the query over the connection, read-only, forward.</summary>
    Public Sub OpenRecordSet(ByVal rs As ADODB.Recordset, ByVal sql As String, ByVal conn As ADODB.Connection)
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)
    End Sub
End Module
