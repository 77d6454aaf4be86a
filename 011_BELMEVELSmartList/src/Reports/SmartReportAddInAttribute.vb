Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' The add-in attribute of a smart report (a class implementing ISmartReport).
    ''' </summary>
    Public Class SmartReportAddInAttribute
        Inherits ReportAddInAttribute

        Public Sub New(ByVal source As ReportAddInAttribute)
            MyBase.New(source)
        End Sub
    End Class
End Namespace
