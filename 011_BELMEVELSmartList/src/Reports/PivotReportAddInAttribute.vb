Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' The add-in attribute of a pivot report (a class implementing IPivotReport).
    ''' </summary>
    Public Class PivotReportAddInAttribute
        Inherits ReportAddInAttribute

        Public Sub New(ByVal source As ReportAddInAttribute)
            MyBase.New(source)
        End Sub
    End Class
End Namespace
