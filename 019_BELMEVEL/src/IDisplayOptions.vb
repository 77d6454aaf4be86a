''' <summary>
''' Display settings for a date range, title, scale factor, company key and how names appear, plus a
''' Reset method.
''' </summary>
Public Interface IDisplayOptions

    Sub Reset()

    Property StartDate() As Date
    Property EndDate() As Date
    Property Title() As String
    Property ScaleFactor() As Decimal

    Property CompanyKey() As Integer
    Property AppearanceOfNames() As eAppearanceOfNames
End Interface
