''' <summary>
''' Carries an inventory allocation together with its invoice voucher as one parameter.
''' </summary>
Public Class ParamExciseDetails
    Public IA As DRADEREL.InventoryAllocation
    Public Invoice As DRADEREL.InvoiceVoucher
End Class
