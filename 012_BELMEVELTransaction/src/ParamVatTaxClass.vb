' Bundles ten Boolean flags with a Voucher and an AccountingAllocation; hasVoucher is its own
' flag, not derived from whether Voucher is set, and every flag starts False.
Imports DRADEREL
Public Class ParamVatTaxClass

    Public bIsItemInvoice As Boolean
    Public HasPurchaseLedger As Boolean
    Public HasSalesLedger As Boolean
    Public hasVoucher As Boolean
    Public IsAssessableAmount As Boolean
    Public IsCst As Boolean
    Public IsDrNoteCrNoteFromVoucherMode As Boolean
    Public IsPurSale As Boolean
    Public Voucher As DRADEREL.Voucher
    Public AA As DRADEREL.AccountingAllocation
    Public bIsNotForVAT As Boolean
    Public HasPreviousExpenseLedger As Boolean

End Class
