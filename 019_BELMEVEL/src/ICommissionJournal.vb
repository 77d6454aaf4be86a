''' <summary>
''' General voucher extended with the booked commission amount and its forex counterpart.
''' </summary>
Public Interface ICommissionJournal
    Inherits IGeneralVoucher

    Property CommissionBookedAmount() As Decimal
    Property CommissionBookedForexAmount() As Decimal

End Interface
