''' <summary>Helpers of the voucher screens' data entry grids and keys.</summary>
Public Module DataEntryGridHelper

    ''' <summary>The column builder of the grid.</summary>
    Public Function GetGridInterface(ByVal grid As GridExtensions.DataEntryGrid) As DataEntryGridInterface
        Return New DataEntryGridInterface(grid)
    End Function

    ''' <summary>Detail grids: one header row, no frozen rows, a row per line below it.</summary>
    Public Sub SetDetailGridProperties(ByVal grid As GridExtensions.DataEntryGrid)
        grid.Rows.HeaderCount = 0
        grid.Rows.FrozenCount = 0
        If grid.RowCount < 1 Then grid.RowCount = 1
    End Sub

    ''' <summary>Puts the table's rows into the grid below the header (row i+1 gets data row i, column j+1 its column j).</summary>
    Public Sub FillDataGridWithRows(ByVal dt As DataTable, ByVal grid As GridExtensions.DataEntryGrid)
        If dt Is Nothing Then Exit Sub
        grid.RowCount = dt.Rows.Count
        For i As Integer = 0 To dt.Rows.Count - 1
            For j As Integer = 0 To Math.Min(dt.Columns.Count, grid.ColCount) - 1
                grid(i + 1, j + 1).CellValue = dt.Rows(i)(j)
            Next
        Next
    End Sub

    ''' <summary>Enter moves to the next field as Tab does.</summary>
    Public Sub EnterTabHandler(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter AndAlso Not e.Shift Then
            SendKeys.Send("{TAB}")
            e.Handled = True
        End If
    End Sub

    ''' <summary>In a numeric cell only digits, one point, minus and control keys are taken.</summary>
    Public Sub CheckIfKeyPressIsChar(ByVal e As KeyPressEventArgs, ByVal isTextCell As Boolean, ByVal sender As Object)
        If isTextCell OrElse Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c OrElse e.KeyChar = "-"c Then Exit Sub
        e.Handled = True
    End Sub
End Module
