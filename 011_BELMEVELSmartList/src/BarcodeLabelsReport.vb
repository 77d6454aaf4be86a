''' <summary>
''' The barcode label report: one label per row of the chosen items' data, laid out by the label
''' format the user picks.
''' </summary>
Public Class BarcodeLabelsReport
    Inherits DevExpress.XtraReports.UI.XtraReport
End Class
