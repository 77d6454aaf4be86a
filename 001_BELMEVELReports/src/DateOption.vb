''' <summary>
''' How a ledger report's period is given. Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum DateOption
    DateRange
End Enum
