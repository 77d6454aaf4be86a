Namespace Global.BELMEVEL
''' <summary>
''' Where a screen points a note at a grid cell.
''' </summary>
Public NotInheritable Class Grid

    ''' <summary>The point under the cell's left edge, in the grid's coordinates.</summary>
    Public Shared Function GetCellLocation(ByVal grd As GridExtensions.DataEntryGrid, ByVal rowIndex As Integer, ByVal colIndex As Integer) As System.Drawing.Point
        Dim rc As System.Drawing.Rectangle = grd.RangeInfoToRectangle(Syncfusion.Windows.Forms.Grid.GridRangeInfo.Cell(rowIndex, colIndex))
        Return New System.Drawing.Point(rc.Left, rc.Bottom)
    End Function
End Class
End Namespace
