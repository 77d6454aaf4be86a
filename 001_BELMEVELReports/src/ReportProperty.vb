''' <summary>
''' Properties of the report being shown: its period and its title (Getproperty gives the one
''' set of them the reports share).
''' </summary>
Public Class ReportProperty
    Private Shared ReadOnly current As New ReportProperty

    Public Property ReportFromDate As Date
    Public Property ReportToDate As Date
    Public Property PresentationTitle As String

    Public Shared Function Getproperty() As ReportProperty
        Return current
    End Function
End Class
