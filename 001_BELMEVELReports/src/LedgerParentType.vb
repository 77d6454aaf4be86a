''' <summary>
''' The kind of group a ledger sits under (primary profit-and-loss cost group). Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum LedgerParentType
    PriPlCost
End Enum
