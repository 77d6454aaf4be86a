''' <summary>Guess: kinds of ledger group the POS screen looks ledgers up by.</summary>
Public Enum LedgerGroupType
    Duties_Taxes = 10
End Enum
