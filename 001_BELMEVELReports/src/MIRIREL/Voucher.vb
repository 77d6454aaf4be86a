' Three shared helpers each write one voucher figure into the grid cell at the given row and
' column, always passing a precision of 2.
Namespace Global.MIRIREL.Format
    ''' <summary>Puts a voucher line's quantity, rate and value into grid cells (2 places; zero shows blank).</summary>
    Public Class Voucher
        Public Shared Sub FormattedQty(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal row As Integer, ByVal col As Integer, ByVal qty As Decimal)
            ' Quantity and value share Value.SetValueN, so any change there alters both columns
            ' alike.
            Value.SetValueN(grid, row, col, qty, 2)
        End Sub

        Public Shared Sub FormattedRate(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal row As Integer, ByVal col As Integer, ByVal rate As Decimal)
            ' Rate takes its own path through Rate.SetRate rather than SetValueN.
            Format.Rate.SetRate(grid, row, col, rate, 2)
        End Sub

        Public Shared Sub FormattedVal(ByVal grid As Syncfusion.Windows.Forms.Grid.GridControl, ByVal row As Integer, ByVal col As Integer, ByVal amount As Decimal)
            Value.SetValueN(grid, row, col, amount, 2)
        End Sub
    End Class
End Namespace
