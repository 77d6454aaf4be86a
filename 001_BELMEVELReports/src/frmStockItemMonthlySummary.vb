Imports Syncfusion.Windows.Forms.Grid

''' <summary>
''' The stock item monthly summary: the item's inwards, outwards and closing stock month by
''' month (ItemMonthlySummaryNew) with the period's totals. Its options (ParamItemMonthlySummary),
''' options dialog (DlgCRStockItemMonthlySummary) and data class stand in the files, its window did
''' not: written on the pattern of its sibling frmLedgerMonthlySummary.
''' </summary>
Public Class frmStockItemMonthlySummary
    Inherits BaseReports

    Private DisplayOptions As ParamItemMonthlySummary
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Name = "grd", .Dock = DockStyle.Fill}

    Public Sub New()
        Text = "Stock Item Monthly Summary"
        Controls.Add(grd)
    End Sub

    ''' <summary>The period from the books' first stock movement to their last (today when there is none): the options dialog shows it, and
    ''' each item picked there has its months in it.</summary>
    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        Dim span As DataRow = New DBMisc().GetDataTableSQL("SELECT MIN(VoucherDate) AS FirstDate, MAX(VoucherDate) AS LastDate FROM StockVoucherLines WHERE Direction <> 0").Rows(0)
        SetParam(New ParamItemMonthlySummary With {.ShowGoodsIn = True, .ShowGoodsOut = True, .ShowClosingBalance = True, .ShowQty = True, .ShowValue = True,
                 .StartDate = If(IsDBNull(span("FirstDate")), Today, CDate(span("FirstDate"))), .EndDate = If(IsDBNull(span("LastDate")), Today, CDate(span("LastDate")))})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        DisplayOptions = CType(Options, ParamItemMonthlySummary)
        MyBase.Options = Options
    End Sub

    ''' <summary>A row per month: inwards, outwards and closing (quantity and value, as the options show them), the totals of inwards and outwards last.</summary>
    Public Overrides Sub UpdateReport()
        Dim data As Collection.ItemMonthlySummary.MainRow = CType(New ItemMonthlySummaryNew With {.DisplayOptions = DisplayOptions}.GetData(), Collection.ItemMonthlySummary.MainRow)
        Dim heads As String() = {"Particulars", "Inwards Qty", "Inwards Value", "Outwards Qty", "Outwards Value", "Closing Qty", "Closing Value"}
        grd.ColCount = heads.Length
        grd.RowCount = data.MonthlyRows.Count + 1
        For c As Integer = 1 To heads.Length
            grd(0, c).Text = heads(c - 1)
            grd.ColWidths(c) = If(c = 1, 160, 100)
            grd.Cols.Hidden(c) = c > 1 AndAlso Not ({DisplayOptions.ShowGoodsIn, DisplayOptions.ShowGoodsOut, DisplayOptions.ShowClosingBalance}((c - 2) \ 2) AndAlso If(c Mod 2 = 0, DisplayOptions.ShowQty, DisplayOptions.ShowValue))
        Next
        Dim totals(3) As Decimal
        Dim r As Integer = 0
        For Each month As Collection.ItemMonthlySummary.MonthlyRow In data.MonthlyRows
            r += 1
            Dim col As Collection.ItemMonthlySummary.ColGroup = CType(month.Cols(0), Collection.ItemMonthlySummary.ColGroup)
            Dim figures As Decimal() = {col.InwardQty, col.InwardAmount, col.OutwardQty, col.OutwardAmount, col.ClosingQty, col.ClosingAmount}
            grd(r, 1).Text = month.Particulars
            For i As Integer = 0 To 5
                grd(r, i + 2).Text = figures(i).ToString("N2")
                If i < 4 Then totals(i) += figures(i)
            Next
        Next
        grd(data.MonthlyRows.Count + 1, 1).Text = "Grand Total"
        For i As Integer = 0 To 5
            grd(data.MonthlyRows.Count + 1, i + 2).Text = If(i < 4, totals(i).ToString("N2"), "")
        Next
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Stock Item Monthly Summary: " & DisplayOptions.StockItemName
    End Function
End Class
