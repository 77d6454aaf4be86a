''' <summary>
''' A point-of-sale invoice voucher whose customer is kept as a plain name string.
''' </summary>
Public Interface IPOSInvoice
    Inherits IInvoiceVoucher

    Property POSCustomer() As String

End Interface
