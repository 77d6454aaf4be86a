''' <summary>
''' The detail a report row drills down to, opened beside that row: the transaction (voucher
''' details), ledger or stock item behind the row. Guess: the detail is shown as the row's cells
''' in a small window placed at the row's top edge over the report; controlID names the report
''' control the row belongs to.
''' </summary>
Public Class frmTransactionDetail
    Inherits Form

    Private ReadOnly lstDetail As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.Size = New Size(420, 160)
        Me.Controls.Add(lstDetail)
    End Sub

    Public Sub RunReport(ByVal report As BaseReports, ByVal rowIndex As Integer, ByVal controlID As Integer, ByVal top As Integer)
        Run(report, rowIndex, top, "Transaction Details")
    End Sub

    Public Sub RunLedgerReport(ByVal report As BaseReports, ByVal rowIndex As Integer, ByVal controlID As Integer, ByVal top As Integer)
        Run(report, rowIndex, top, "Ledger Details")
    End Sub

    Public Sub RunStockItemReport(ByVal report As BaseReports, ByVal rowIndex As Integer, ByVal controlID As Integer, ByVal top As Integer)
        Run(report, rowIndex, top, "Stock Item Details")
    End Sub

    ''' <summary>Lists the non-empty cells of row rowIndex of the report's first grid and shows the window at top.</summary>
    Private Sub Run(ByVal report As BaseReports, ByVal rowIndex As Integer, ByVal top As Integer, ByVal caption As String)
        Me.Text = caption
        lstDetail.Items.Clear()
        Dim grids() As Syncfusion.Windows.Forms.Grid.GridControl = report.GetGrids()
        If grids.Length > 0 Then
            For c As Integer = 1 To grids(0).ColCount
                Dim text As String = grids(0)(rowIndex, c).FormattedText
                If Not String.IsNullOrEmpty(text) Then lstDetail.Items.Add(text)
            Next
        End If
        Me.Location = report.PointToScreen(New Point(0, top))
        Me.Show(report)
    End Sub
End Class
