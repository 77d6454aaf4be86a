''' <summary>The side a ledger's balance normally stands on.</summary>
Public Enum eLedgerType
    Debit
    Credit
End Enum
