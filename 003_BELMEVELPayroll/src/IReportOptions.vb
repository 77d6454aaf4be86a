''' <summary>
''' Date range shared by every options contract that inherits it.
''' </summary>
Public Interface IReportOptions

    Property StartDate() As Date
    Property EndDate() As Date

End Interface
