Namespace Reports
    ''' <summary>
    ''' How a smart list shows one column: caption, position, width, visibility and sort. Caption
    ''' and Width are Nothing when the grid's own value is kept.
    ''' </summary>
    Public Class ColumnLayout
        Public Property ColumnName As String
        Public Property Caption As String
        Public Property VisibleIndex As Integer
        Public Property Width As Integer?
        Public Property Visible As Boolean = True
        Public Property SortOrderEnum As ColumnSortOrder
        Public Property SortIndex As Integer = -1
    End Class
End Namespace
