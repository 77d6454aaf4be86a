' Holds party and tax ledger IDs, amounts, TDSRate and vTDSRate, bIsAgstRef, a voucher and an
' allocation; TDSDeducteeTypeID is Decimal, not Integer.
Imports DRADEREL
Public Class ParamTDSDetailsForPayament

    Public PartyLedgerID As Integer
    Public TaxLedgerID As Integer
    Public VoucherAmount As Decimal
    Public AgnstRefAmount As Decimal
    Public TDSDeducteeTypeID As Decimal
    Public TDSRate As Decimal
    Public vTDSRate As Decimal
    Public bIsAgstRef As Boolean
    Public voucher As DRADEREL.GeneralVoucher
    Public AA As DRADEREL.AccountingAllocation

End Class
