''' <summary>
''' How a ledger report's rows open: all expanded, voucher by voucher. Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum ConsolidationState
    AllExpandedVchWise
End Enum
