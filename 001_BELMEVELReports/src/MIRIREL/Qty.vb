Namespace Global.MIRIREL.Format
    ''' <summary>Quantity texts.</summary>
    Public Class Qty
        ''' <summary>
        ''' qty with decimals places and, unless the report works in plain numbers, its unit of
        ''' measure ("12.50 Kgs"); a zero gives "" unless bShowZero.
        ''' </summary>
        Public Shared Function FormattedQtyString(ByVal unitOfMeasure As String, ByVal decimals As Integer, ByVal qty As Decimal, Optional ByVal bOpeningBalance As Boolean = False, Optional ByVal unitForCalculation As BELMEVEL.StockValuation.UnitForCalculation = BELMEVEL.StockValuation.UnitForCalculation.Default, Optional ByVal bShowZero As Boolean = False) As String
            If qty = 0D AndAlso Not bShowZero Then Return ""
            Dim text As String = qty.ToString("N" & Math.Max(0, decimals).ToString())
            If unitForCalculation <> BELMEVEL.StockValuation.UnitForCalculation.Numeric AndAlso unitOfMeasure <> "" Then text &= " " & unitOfMeasure
            Return text
        End Function
    End Class
End Namespace
