' Holds a Voucher and an AccountingAllocation in two public fields.
Imports DRADEREL
Public Class ParamServiceTaxClass
    Public Voucher As DRADEREL.Voucher
    Public AA As DRADEREL.AccountingAllocation

End Class
