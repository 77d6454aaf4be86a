' Declares one valuation step that adjusts voucher quantities; ds is ByRef, so an implementation
' may replace the collection.
Namespace StockValuation
    Public Interface IValuationMethod

        Sub AdjustQuantities(ByRef ds As Reports.Collection.StockVoucherCollection, ByVal filters As ArrayList)
    End Interface
End Namespace
