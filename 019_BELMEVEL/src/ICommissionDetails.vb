''' <summary>
''' Commission rate, integer ledger value, amount and forex amount, inherited by ICreditNoteInvoice.
''' </summary>
Public Interface ICommissionDetails

    Property CommissionRate() As Decimal
    Property CommissionLedger() As Integer
    Property CommissionAmount() As Decimal
    Property CommissionForexAmount() As Decimal

End Interface
