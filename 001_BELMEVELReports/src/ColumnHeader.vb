''' <summary>
''' Which headings a ledger report's amount columns show (debit/credit, or both). Guess from frmLedgersOfFBTcategory, the only caller.
''' </summary>
Public Enum ColumnHeader
    Both
End Enum
