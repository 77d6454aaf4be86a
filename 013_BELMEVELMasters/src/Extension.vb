''' <summary>
''' Reloads the masters' working tables.
''' </summary>
Public NotInheritable Class Extension

    ''' <summary>
    ''' Replaces the rows of dt with those of the table the entry names (eClosingBalance reads
    ''' ClosingBalance).
    ''' </summary>
    Public Shared Sub RefreshDatatable(ByVal dt As DataTable, ByVal table As oTableList)
        dt.Clear()
        dt.Merge(New DBMisc().GetDataTableSQL("SELECT * FROM " & table.ToString().Substring(1)))
    End Sub
End Class
