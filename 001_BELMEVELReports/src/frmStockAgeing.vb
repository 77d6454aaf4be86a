''' <summary>
''' The stock ageing analysis: each stock item's stock on hand as on the report's date by how
''' long it has been held (StockAgeingAnalysisManager), quantities or amounts as the options show.
''' Its options (ParamNewStockAgeingAnalysis), options dialog (DlgCRStockAgeing) and data stand in
''' the files, its window did not: written on the pattern of its siblings (frmStockSummaryNew).
''' </summary>
Public Class frmStockAgeing
    Inherits BaseReports

    Private DisplayOptions As ParamNewStockAgeingAnalysis
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Name = "grd", .Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Stock Ageing Analysis"
        Controls.Add(grd)
    End Sub

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        SetParam(New ParamNewStockAgeingAnalysis With {.EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        DisplayOptions = CType(Options, ParamNewStockAgeingAnalysis)
        MyBase.Options = Options
    End Sub

    ''' <summary>A row per item with stock on the date (its options' end date): total, then each age bracket; the totals last.</summary>
    Public Overrides Sub UpdateReport()
        DisplayOptions.AsonDate = DisplayOptions.EndDate
        Dim data As Collection.AgeingAnalysis.Data = CType(New Datas.StockAgeingAnalysisManager().GetAgeingAnalysisData(0, 0, "", DisplayOptions.EndDate, StockValuation.eValuationMethod.FIFO), Collection.AgeingAnalysis.Data)
        Dim brackets As Integer = Datas.StockAgeingAnalysisManager.Brackets.GetLength(0)
        grd.RowCount = 0
        grd.ColCount = brackets + 2
        grd(0, 1).Text = "Stock Item"
        grd(0, 2).Text = If(DisplayOptions.bDisplayAmount, "Total Value", "Total Quantity")
        grd.ColWidths(1) = 180
        Dim totals(brackets) As Decimal
        For Each row As Collection.AgeingAnalysis.IRow In data.Rows
            grd.RowCount += 1
            grd(grd.RowCount, 1).Text = row.Name
            Dim figures As Decimal() = row.Columns.Cast(Of Collection.AgeingAnalysis.IColumn)().Select(Function(c) If(DisplayOptions.bDisplayAmount, c.Value, c.Quantity)).ToArray()
            figures = {figures.Sum()}.Concat(figures).ToArray()
            For i As Integer = 0 To brackets
                If i > 0 Then grd(0, i + 2).Text = row.Columns(i - 1).Name
                grd(grd.RowCount, i + 2).Text = figures(i).ToString("N2")
                totals(i) += figures(i)
                grd.ColWidths(i + 2) = 100
            Next
        Next
        grd.RowCount += 1
        grd(grd.RowCount, 1).Text = "Grand Total"
        For i As Integer = 0 To brackets
            grd(grd.RowCount, i + 2).Text = totals(i).ToString("N2")
        Next
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Stock Ageing Analysis as on " & DisplayOptions.EndDate.ToString("d-MMM-yyyy")
    End Function
End Class
