Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' The add-in attribute of a report class, by the kind of report it is; the kinds the class
    ''' is not are Nothing.
    ''' </summary>
    Public Class ReportAddInAttributes
        Public Property SmartList As SmartListReportAddInAttribute
        Public Property Pivot As PivotReportAddInAttribute
        Public Property Smart As SmartReportAddInAttribute
    End Class
End Namespace
