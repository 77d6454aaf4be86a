''' <summary>
''' One gratuity band: months of service from and to, and the eligibility days for it.
''' </summary>
Public Interface IGratuityDetails


    Property MonthsFrom() As Integer

    Property MonthsTo() As Integer
    Property EligibilityDaysForGratuity() As Integer


End Interface
