''' <summary>
''' Runs one SELECT (SQL) against the company database and keeps its rows in DBTable.
''' </summary>
<Serializable()> Public Class SqlTableQuery

    Public Property SQL() As String
    Public Property DBTable() As DataTable

    Public Sub QueryAdapter()
        Dim ds As DataSet = TPLUSPLUS.DB.FillDataSet(SQL)
        If ds.Tables.Count > 0 Then DBTable = ds.Tables(0) Else DBTable = New DataTable
    End Sub

End Class
