Namespace Reports.Collection
    ''' <summary>
    ''' The stock movements a valuation works through, in voucher order.
    ''' </summary>
    Public Class StockVoucherCollection
        Inherits List(Of StockVoucher)
    End Class
End Namespace
