Public Class ParamServiceTaxDetails

    Public LedgerID As Integer
    Public VoucherNo As String
    Public ServiceAmount As Decimal
    Public AssessableAmount As Decimal
    Public CessRate As Decimal
    Public AbatmentPercentage As Decimal
    Public CessPercentage As Decimal
    Public SecCessPercentage As Decimal
    Public ServiceTaxPercentage As Decimal
    Public PartyLedgerID As Integer
    Public IsDr As Boolean
    Public ServiceCategoryID As Integer
    ''' <summary>
    ''' Typed as the BELMEVEL.IVoucher interface, unlike the DRADEREL voucher fields in the other parameter
    ''' classes.
    ''' </summary>
    Public voucher As BELMEVEL.IVoucher
    Public AA As DRADEREL.AccountingAllocation

End Class
