''' <summary>
''' Writes a master list edited in frmEditMasters (the rows an IEditMasters GetData handed out)
''' back to its table.
''' </summary>
Friend Module EditMasterRows

    ''' <summary>
    ''' Stores the changed cells of each edited row (found by its key) and the filled cells of each
    ''' row added in the grid; the list then holds no changes.
    ''' </summary>
    Friend Function SaveRows(ByVal dt As DataTable, ByVal table As String, ByVal key As String) As Boolean
        If dt Is Nothing Then Return False
        Dim db As New DBMisc
        For Each r As DataRow In dt.Rows
            If r.RowState = DataRowState.Modified Then
                For Each c As DataColumn In dt.Columns
                    If c.ColumnName <> key AndAlso Not Equals(r(c, DataRowVersion.Original), r(c)) Then db.ExecSQLQuery("UPDATE [" & table & "] SET [" & c.ColumnName & "] = @p0 WHERE [" & key & "] = @p1", r(c), r(key))
                Next
            ElseIf r.RowState = DataRowState.Added Then
                Dim cols As List(Of DataColumn) = dt.Columns.Cast(Of DataColumn)().Where(Function(c) c.ColumnName <> key AndAlso Not r.IsNull(c)).ToList()
                If cols.Count > 0 Then db.ExecSQLQuery("INSERT INTO [" & table & "] (" & String.Join(", ", cols.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & String.Join(", ", cols.Select(Function(c, i) "@p" & i)) & ")", cols.Select(Function(c) r(c)).ToArray())
            End If
        Next
        dt.AcceptChanges()
        Return True
    End Function

End Module
