''' <summary>
''' Which cost centres a ledger report covers. Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum CostType
    AllCostCentres
End Enum
