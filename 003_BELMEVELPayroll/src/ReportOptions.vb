''' <summary>
''' Base of the payroll report option classes: the report's date range (IReportOptions).
''' </summary>
<Serializable()> Public Class ReportOptions
    Implements IReportOptions

    ''' <summary>
    ''' Plain backing fields; a report whose dates are never set holds Date.MinValue, 1 January
    ''' 0001, in both.
    ''' </summary>
    Private _startDate As Date
    Private _endDate As Date

    Public Property StartDate() As Date Implements IReportOptions.StartDate
        Get
            Return _startDate
        End Get
        Set(ByVal value As Date)
            _startDate = value
        End Set
    End Property

    Public Property EndDate() As Date Implements IReportOptions.EndDate
        Get
            Return _endDate
        End Get
        Set(ByVal value As Date)
            _endDate = value
        End Set
    End Property


    ''' <summary>
    ''' Auto-property with no check, so a caption never set stays Nothing.
    ''' </summary>
    Public Property ReportCaption() As String Implements IReportOptions.ReportCaption

    ''' <summary>
    ''' Makes the column numeric and applies format, so a format of "n2" shows 1234.5 as 1,234.50 in
    ''' an English culture.
    ''' </summary>
    Public Sub SetDisplayFormat(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal format As String, ByVal currencySymbol As String) Implements IReportOptions.SetDisplayFormat
        column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        column.DisplayFormat.FormatString = format
    End Sub
End Class
