Namespace Global.BELMEVEL.Reports
    ''' <summary>
    ''' The add-in attribute of a smart list (a class implementing ISmartListReport).
    ''' </summary>
    Public Class SmartListReportAddInAttribute
        Inherits ReportAddInAttribute

        Public Sub New(ByVal source As ReportAddInAttribute)
            MyBase.New(source)
        End Sub
    End Class
End Namespace
