''' <summary>
''' Exposes a report's starting row and column, and a ShowPanel event that carries print-on-page
''' arguments.
''' </summary>
Public Interface IXtraReport

    Property StartRow() As Integer
    Property StartCol() As Integer

    Event ShowPanel(ByVal sender As Object, _
                     ByVal e As DevExpress.XtraReports.UI.PrintOnPageEventArgs)

End Interface
