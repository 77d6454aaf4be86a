' Holds a DrCr string, allocation, general voucher and tax-bill allocation together.
Imports DRADEREL
Public Class ParamServiceTaxOpeningBillDetails
    Public DrCr As String
    Public AA As DRADEREL.AccountingAllocation
    Public voucher As DRADEREL.GeneralVoucher
    Public TB As DRADEREL.TaxBillAllocation

End Class
