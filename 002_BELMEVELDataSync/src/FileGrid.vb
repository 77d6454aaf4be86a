''' <summary>Grid of company files (first cell: the file name); its rows are FileGridRows.</summary>
Public Class FileGrid
    Inherits System.Windows.Forms.DataGridView

    Public Sub New()
        AllowUserToAddRows = False
        RowTemplate = New FileGridRow
    End Sub

    Public Function Row(ByVal index As Integer) As FileGridRow
        Return CType(Rows(index), FileGridRow)
    End Function

    Public Sub DeleteRow(ByVal index As Integer)
        Rows.RemoveAt(index)
    End Sub

End Class
