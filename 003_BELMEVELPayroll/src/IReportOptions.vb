''' <summary>
''' Date range shared by every options contract that inherits it.
''' </summary>
Public Interface IReportOptions

    Property StartDate() As Date
    Property EndDate() As Date

    ''' <summary>The report's title (window caption and title label).</summary>
    Property ReportCaption() As String

    ''' <summary>Shows column's values as numbers in format (a .NET format string such as "C").
    ''' Guess: currencySymbol (callers pass "") is not used; "C" shows the culture's symbol.</summary>
    Sub SetDisplayFormat(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal format As String, ByVal currencySymbol As String)

End Interface
