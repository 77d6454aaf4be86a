''' <summary>
''' Base of the payroll report option classes: the report's date range (IReportOptions).
''' </summary>
<Serializable()> Public Class ReportOptions
    Implements IReportOptions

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

End Class
