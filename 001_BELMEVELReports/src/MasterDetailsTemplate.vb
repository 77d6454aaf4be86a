''' <summary>
''' The layout of the detail lines of a MasterDetailsGrid row, kept as a grid of its own (its column
''' count and widths).
''' </summary>
Public Class MasterDetailsTemplate
    Public ReadOnly Property Grid() As New Syncfusion.Windows.Forms.Grid.GridControl
End Class
