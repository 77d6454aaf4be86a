''' <summary>
''' Checks the item allocation screen makes on its grid's keys.
''' </summary>
Public NotInheritable Class DataGridHelper
    ''' <summary>
    ''' True when the grid's current cell is on no data row, so a Tab key is left to the grid.
    ''' </summary>
    Public Shared Function NoSelectedRowBeforeTabKeySelection(ByVal grd As GridExtensions.DataEntryGrid) As Boolean
        Return grd.CurrentCell.RowIndex < 1
    End Function
End Class
