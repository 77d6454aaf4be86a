''' <summary>
''' Lists of company masters for the screens (godowns for the item allocation screen).
''' </summary>
Public Module TPPI
    ''' <summary>
    ''' The godowns, one row each with the given columns (GodownId is the key, Name the name; a
    ''' column the godown table lacks stays empty), sorted by name when sortByName. With
    ''' includeMainLocation the main location (key 0) comes first.
    ''' </summary>
    Public Function GetGodowns(ByVal columns() As String, ByVal includeMainLocation As Boolean, ByVal sortByName As Boolean) As DataTable
        Dim godowns As DataTable = GetDataTable("SELECT ID AS GodownId, Name FROM tblGodown" & If(sortByName, " ORDER BY Name", ""))
        Dim result As New DataTable("Godown")
        For Each column As String In columns
            result.Columns.Add(column, If(godowns.Columns.Contains(column), godowns.Columns(column).DataType, GetType(Object)))
        Next
        If includeMainLocation Then AddGodown(result, 0, "Main Location")
        For Each row As DataRow In godowns.Rows
            AddGodown(result, row("GodownId"), row("Name"))
        Next
        Return result
    End Function

    Private Sub AddGodown(ByVal table As DataTable, ByVal id As Object, ByVal name As Object)
        Dim row As DataRow = table.NewRow()
        If table.Columns.Contains("GodownId") Then row("GodownId") = id
        If table.Columns.Contains("Name") Then row("Name") = name
        table.Rows.Add(row)
    End Sub
End Module
