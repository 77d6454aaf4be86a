''' <summary>
''' The drop-down lists of the masters' grid cells.
''' </summary>
Public NotInheritable Class ToolTip

    ''' <summary>
    ''' A one-column table (Name) with one row per entry of the semicolon-separated list, sorted
    ''' by name when sorted is True.
    ''' </summary>
    Public Shared Function GetComboListTable(ByVal list As String, ByVal sorted As Boolean) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Name", GetType(String))
        For Each entry As String In list.Split(";"c)
            If entry <> "" Then dt.Rows.Add(entry)
        Next
        If sorted Then dt.DefaultView.Sort = "Name"
        Return dt
    End Function
End Class
