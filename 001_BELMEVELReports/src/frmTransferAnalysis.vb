Imports BELMEVEL.Reports.Collection.TransferAnalysis

''' <summary>
''' The transfer analysis window (window WID.Reports.MovementAnalysis.TransferAnalysis, options
''' ParamTransferAnalysis, options dialog DlgCRTransferAnalysis), on the inventory extract's pattern: the items
''' the journals of a stock or manufacturing journal type produced and consumed over the period, with the
''' quantity, rate and value of each side (TransferAnalysisData), and the totals below.
''' </summary>
Public Class frmTransferAnalysis
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    Public DisplayOptions As ParamTransferAnalysis
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}
    Private data As Data

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(760, 480)
        Text = "Transfer Analysis"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.MovementAnalysis.TransferAnalysis
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamTransferAnalysis With {.ShowProduction = True, .ShowConsumption = True, .ShowQty = True, .ShowRate = True, .ShowValue = True})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamTransferAnalysis)
    End Sub

    Public Overrides Sub UpdateReport()
        data = CType(New TransferAnalysisData With {.Options = DisplayOptions}.GetData(), Data)
        FillGrids(grd, grdGT, data, {"Production", "Consumption"}, {DisplayOptions.ShowProduction, DisplayOptions.ShowConsumption}, {DisplayOptions.ShowQty, DisplayOptions.ShowRate, DisplayOptions.ShowValue})
        Text = GetReportTitle()
    End Sub

    ''' <summary>
    ''' Fills grid with data's items (Particulars, then quantity, rate and value of the in side and the out side, headed
    ''' by sides' names) and totals with the sides' total quantity and value; the columns of a side or figure not shown
    ''' are hidden, and an item with nothing on the sides shown is left out (frmLedgerAnalysis fills its grids so too).
    ''' </summary>
    Friend Shared Sub FillGrids(ByVal grid As GridExtensions.MyGridControl, ByVal totals As GridExtensions.MyGridControl, ByVal data As Data, ByVal sides As String(), ByVal showSides As Boolean(), ByVal showFigures As Boolean())
        Dim rows As List(Of IRow) = data.Rows.Where(Function(r) showSides(0) AndAlso (r.InQuantity <> 0 OrElse r.InValue <> 0) OrElse showSides(1) AndAlso (r.OutQuantity <> 0 OrElse r.OutValue <> 0)).ToList()
        Dim figures As String() = {"Quantity", "Rate", "Value"}
        grid.ColCount = 7
        grid.RowCount = rows.Count
        totals.ColCount = 7
        totals.RowCount = 1
        grid.Alpha(0, 1) = "Particulars"
        grid.ColWidths(1) = 200
        For c As Integer = 0 To 7
            If c > 1 Then
                grid.Alpha(0, c) = sides((c - 2) \ 3) & " " & figures((c - 2) Mod 3)
                grid.ColWidths(c) = 130
                grid.Cols.Hidden(c) = Not (showSides((c - 2) \ 3) AndAlso showFigures((c - 2) Mod 3))
            End If
            totals.ColWidths(c) = grid.ColWidths(c)
            totals.Cols.Hidden(c) = grid.Cols.Hidden(c)
        Next
        For i As Integer = 0 To rows.Count - 1
            grid.Alpha(i + 1, 1) = rows(i).StockItemName
            Dim figuresOfRow As Decimal() = {rows(i).InQuantity, rows(i).InEffectiveRate, rows(i).InValue, rows(i).OutQuantity, rows(i).OutEffectiveRate, rows(i).OutValue}
            For c As Integer = 2 To 7
                grid.Float(i + 1, c) = figuresOfRow(c - 2)
            Next
        Next
        totals.Alpha(0, 1) = "Grand Total"
        totals.Float(0, 2) = data.ProductionValueQuantity
        totals.Float(0, 4) = data.ProductionValueTotal
        totals.Float(0, 5) = data.ConsumptionValueQuantity
        totals.Float(0, 7) = data.ConsumptionValueTotal
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Transfer Analysis: " & data.VoucherTypeName
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
