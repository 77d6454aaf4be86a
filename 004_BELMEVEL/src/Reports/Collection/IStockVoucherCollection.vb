Namespace Reports.Collection
    ''' <summary>
    ''' Typed counterpart of ICollection over StockVoucher.
    ''' </summary>
    Public Interface IStockVoucherCollection
        ReadOnly Property Count() As Integer
        Function GetEnumerator() As IStockVoucherEnumerator
    End Interface
End Namespace
