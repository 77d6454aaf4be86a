''' <summary>
''' Holds one invoice reference, which is Nothing until set.
''' </summary>
Public Class ParamNatureOfPurchase
    Public Invoice As DRADEREL.InvoiceVoucher
End Class
