''' <summary>Builds a voucher grid's columns: caption, width and alignment of each.</summary>
Public Class DataEntryGridInterface
    Private ReadOnly grid As GridExtensions.DataEntryGrid

    Public Sub New(ByVal grid As GridExtensions.DataEntryGrid)
        Me.grid = grid
    End Sub

    ''' <summary>
    ''' Sets up column col: its header caption and width. Guess: alignRight marks the columns shown
    ''' right-aligned (dates, amounts, the check button), the others are left-aligned text.
    ''' </summary>
    Public Sub AddColumn(ByVal col As Integer, ByVal caption As String, ByVal alignRight As Boolean, ByVal width As Integer)
        If grid.ColCount < col Then grid.ColCount = col
        grid(0, col).Text = caption
        grid.ColWidths(col) = width
        grid(0, col).HorizontalAlignment = If(alignRight, Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Right, Syncfusion.Windows.Forms.Grid.GridHorizontalAlignment.Left)
    End Sub
End Class
