Namespace Global.BELMEVEL.StockValuation
    ''' <summary>
    ''' The unit a stock report works its quantities in: the item's own unit, or plain numbers.
    ''' </summary>
    Public Enum UnitForCalculation
        [Default] = 0
        Numeric = 1
    End Enum
End Namespace
