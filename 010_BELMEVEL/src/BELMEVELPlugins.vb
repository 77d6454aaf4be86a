Imports System.Reflection

Imports BELMEVEL.Reports

Public Class BELMEVELPlugins
    ''' <summary>
    ''' One plug-in report with its name, description, category and supplying assembly.
    ''' </summary>
    Public Class CustomReport
        Public Name As String
        Public Description As String
        Public ReportCategory As enReportCategory
        Public Assembly As PluginAssembly
    End Class

    ''' <summary>
    ''' Shared across the application; starts as Nothing until assigned.
    ''' </summary>
    Public Shared CustomReports As List(Of CustomReport)

    Private Shared Sub LoadReportPlugins()
    End Sub

    Public Shared Function LoadReport(ByVal cr As CustomReport) As BELMEVEL.Reports.ICustomReport
        Return Nothing
    End Function

End Class
