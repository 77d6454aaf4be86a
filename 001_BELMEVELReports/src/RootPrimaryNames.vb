''' <summary>
''' The primary groups a ledger's root group is one of (ledger reports filter by it). Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum RootPrimaryNames
    Expenses
End Enum
