''' <summary>
''' Carries an inventory allocation, an invoice voucher and an opened flag as public fields, with no
''' logic of its own.
''' </summary>
Public Class ParamCommissions
    Public IA As DRADEREL.InventoryAllocation
    Public Invoice As DRADEREL.InvoiceVoucher
    Public bHasOpened As Boolean
End Class
