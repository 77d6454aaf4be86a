Imports DevExpress.XtraReports.UI

''' <summary>
''' The barcode label report: one label per row of the chosen items' data, laid out by the label
''' format the user picks.
''' </summary>
Public Class BarcodeLabelsReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Const LabelWidth As Single = 200, LabelHeight As Single = 60

    ''' <summary>
    ''' A sheet of the labels, left to right in the given number of columns, each a bordered
    ''' label with its text.
    ''' </summary>
    Public Sub New(ByVal labels As IList(Of String), ByVal columns As Integer)
        Name = "Barcode Labels"
        columns = Math.Max(1, columns)
        Dim detail As New DetailBand
        For i As Integer = 0 To labels.Count - 1
            detail.Controls.Add(New XRLabel With {.Text = labels(i), .Borders = DevExpress.XtraPrinting.BorderSide.All,
                .LocationFloat = New DevExpress.Utils.PointFloat((i Mod columns) * LabelWidth, (i \ columns) * LabelHeight), .SizeF = New SizeF(LabelWidth - 8, LabelHeight - 8)})
        Next
        detail.Height = CInt(Math.Ceiling(labels.Count / columns) * LabelHeight)
        Bands.Add(detail)
    End Sub
End Class
