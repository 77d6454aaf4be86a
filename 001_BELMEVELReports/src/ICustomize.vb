''' <summary>
''' What a report's options dialog asks of its report: whether it is a drilled-down or
''' foreign-currency view, and the ledger lists it offers.
''' </summary>
Public Interface ICustomize
    ReadOnly Property IsDrilledOrForeignCurrency As Boolean
    Sub FillLedgerGroups(ByVal combo As ComboBox)
    Sub FillBankLedger(ByVal combo As ComboBox)
End Interface
