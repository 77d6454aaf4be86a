''' <summary>
''' The period a report's options open on.
''' </summary>
Public Enum SLDateRange
    sdrThisFinancialYear
End Enum
