''' <summary>
''' One setting of the stock summary's options (ParamStockSummary) as its dialog (DlgCRStockSummary)
''' keeps it: whether the column is offered (Show) and the check state of its box (Value, 1 checked);
''' the dialog's other boxes keep their state in the member it names (HighLow, Expand, ConvertVch,
''' ShowAll, ShowAs), and a valuation choice whether it is taken (Cost).
''' </summary>
<Serializable()> _
Public Class ReportSetting
    Public Property Show As Boolean
    Public Property Value As Integer
    Public Property HighLow As Integer
    Public Property Expand As Integer
    Public Property ConvertVch As Integer
    Public Property ShowAll As Integer
    Public Property ShowAs As Integer
    Public Property Cost As Boolean

    Public Sub New()
    End Sub

    Public Sub New(ByVal checked As Boolean)
        Show = True
        Value = If(checked, 1, 0)
    End Sub
End Class
