''' <summary>The fixed (system) ledger groups, by their group ID.</summary>
Public Enum enumFixedLedgerGroup
    Cash = 1
    Bank = 2
End Enum
