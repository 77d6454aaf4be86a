''' <summary>
''' Three activity kinds numbered 1 to 3, with NA at 0.
''' </summary>
Public Enum eTypeOfActivities
    NA = 0
    OperatingActivities = 1
    InvestingActivities = 2
    FinancingActivities = 3
End Enum
