Namespace Global.MIRIREL.Format
    ''' <summary>Puts quantities into grid cells.</summary>
    Public Class Int
        ''' <summary>
        ''' Writes qty into cell (row, col) with decimals places, followed by its unit of measure
        ''' unless the report works in plain numbers; a zero shows as blank unless bShowZero.
        ''' </summary>
        Public Shared Sub SetQuantity(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal row As Integer, ByVal col As Integer, ByVal qty As Decimal, ByVal decimals As Integer, Optional ByVal bShowZero As Boolean = False, Optional ByVal unitForCalculation As BELMEVEL.StockValuation.UnitForCalculation = BELMEVEL.StockValuation.UnitForCalculation.Default, Optional ByVal unitOfMeasure As String = "", Optional ByVal bOpeningBalance As Boolean = False)
            grid(row, col).Text = Global.MIRIREL.Format.Qty.FormattedQtyString(unitOfMeasure, decimals, qty, bOpeningBalance, unitForCalculation, bShowZero)
            grid(row, col).HorizontalAlignment = Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right
        End Sub
    End Class
End Namespace
