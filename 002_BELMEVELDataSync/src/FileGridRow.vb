''' <summary>A row of the FileGrid.</summary>
Public Class FileGridRow
    Inherits System.Windows.Forms.DataGridViewRow

    Public Function CellValue(ByVal column As Integer) As Object
        Return Cells(column).Value
    End Function

End Class
