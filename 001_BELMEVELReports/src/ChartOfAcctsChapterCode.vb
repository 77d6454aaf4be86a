''' <summary>
''' The chapter of the chart of accounts a ledger belongs to (the kind of fund it is kept for).
''' </summary>
Public Enum ChartOfAcctsChapterCode
    Regular
    Designated
    Reserve
    Suspense
    Miscellaneous
End Enum
