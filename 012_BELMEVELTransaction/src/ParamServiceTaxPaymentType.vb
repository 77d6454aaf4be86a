' Pairs a Voucher with an AccountingAllocation through two public fields.
Imports DRADEREL
Public Class ParamServiceTaxPaymentType

    Public Voucher As DRADEREL.Voucher
    Public AA As DRADEREL.AccountingAllocation
End Class
