''' <summary>
''' Table helpers the reports share.
''' </summary>
Public Module ModGeneral
    ''' <summary>
    ''' A copy of dt's columns holding rows (from index startIndex on), ordered by sort.
    ''' </summary>
    Public Function GetSortedDatatable(ByVal dt As DataTable, ByVal startIndex As Integer, ByVal sort As String, ByVal rows As DataRow()) As DataTable
        Dim result As DataTable = dt.Clone()
        For i As Integer = startIndex To rows.Length - 1
            result.ImportRow(rows(i))
        Next
        result.DefaultView.Sort = sort
        Return result.DefaultView.ToTable()
    End Function
End Module
