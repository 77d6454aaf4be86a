' Exposes a visa expiry report to the reporting framework through IReport. Callers set Options
' first. Each read of DataSource or GetReport then runs a fresh query through the data layer's
' ParamExpatReports.VisaExpiryReport with the stored options. Context wraps the current options in
' a new ReportContext on every read.
Imports BELMEVEL.DAL
Imports BELMEVEL.BLL.VisaExpiry
Imports BELMEVEL.REPORT.Payroll

Public Class VisaExpiryReport
    Implements IReport

    Private mDisplayOptions As IParamExpatReports
    Public ReadOnly Property Context() As IServiceProvider Implements IReport.Context
        Get
            Return New ReportContext(Options)
        End Get
    End Property

    Public ReadOnly Property DataSource() As Object Implements IReport.DataSource
        Get
            ' Nothing is cached here: each read reruns the query, so Options must be set before
            ' the framework reads this.
            Return GetReport()
        End Get
    End Property

    Public Function GetReport() As System.Data.DataSet Implements IReport.GetReport
        Dim MyData As New DAL.ParamExpatReports
        Return MyData.VisaExpiryReport(mDisplayOptions)
    End Function

    Public Property Options() As IReportOptions
        Get
            Return Me.mDisplayOptions
        End Get
        Set(ByVal Value As IReportOptions)
            mDisplayOptions = Value
        End Set
    End Property

    ''' <summary>The report's one layout (a report window shows no rows for a report without one).</summary>
    Public Function GetViewsList() As System.Collections.IList Implements IReport.GetViewsList
        Return New String() {"Default"}
    End Function

    Public Function Name() As String Implements IReport.Name
        Return "Visa Expiry Report"
    End Function

    Public Function Section() As String Implements IReport.Section
        Return "Immigration"
    End Function

    Public Function UniqueIdentifier() As String Implements IReport.UniqueIdentifier
        Return "TIENG0014"
    End Function
End Class
