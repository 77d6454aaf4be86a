''' <summary>
''' What a payroll report hands the window that shows it: its options, as IReportOptions.
''' </summary>
Public Class ReportContext
    Implements IServiceProvider

    Private ReadOnly m_Options As IReportOptions

    Public Sub New(ByVal options As IReportOptions)
        m_Options = options
    End Sub

    Public Function GetService(ByVal serviceType As Type) As Object Implements IServiceProvider.GetService
        If serviceType Is GetType(IReportOptions) Then Return m_Options
        Return Nothing
    End Function
End Class
