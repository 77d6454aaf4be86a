''' <summary>
''' How a ledger report prints its period in the heading. Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum DateRangeFormat
    None
End Enum
