''' <summary>
''' The report customize panel; NO_SPECIFY_ITEM is the text of a list left without an item.
''' </summary>
Public Class ctlReportCustomize
    Inherits UserControl

    Public Const NO_SPECIFY_ITEM As String = "Not Specified"
End Class
