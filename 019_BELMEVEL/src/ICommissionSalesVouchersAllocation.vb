''' <summary>
''' Links a commission amount to a voucher by GUID, with its forex amount, currency ID and
''' conversion rate.
''' </summary>
Public Interface ICommissionSalesVouchersAllocation

    Property VouchersGUID() As String

    Property Amount() As Decimal
    Property ForexAmount() As Decimal
    Property CurrencyID() As Integer
    Property ConversionRate() As Decimal


End Interface
