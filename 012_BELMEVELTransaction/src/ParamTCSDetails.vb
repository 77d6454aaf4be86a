''' <summary>
''' Holds a gross amount, accounting allocation and invoice voucher together.
''' </summary>
Public Class ParamTCSDetails
    Public GrossAmount As Decimal
    Public AA As DRADEREL.AccountingAllocation
    Public Invoice As DRADEREL.InvoiceVoucher
End Class
