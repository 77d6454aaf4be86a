Namespace Global.BELMEVEL.StockValuation
    ''' <summary>How far a stock valuation runs: up to its end date.</summary>
    Public Enum eValuationUpto
        EndDate = 0
    End Enum
End Namespace
