Imports Microsoft.VisualBasic
Imports Collection = BELMEVEL.Reports.Collection
Imports System
<Serializable()> Public Class ItemMonthlySummaryNew
    Implements IReportData

    Public DisplayOptions As ParamItemMonthlySummary
    Private data As Collection.ItemMonthlySummary.MainRow
    Private ColumnID As Integer
    Private dtStartDt As System.DateTime
    Private dtEndDt As System.DateTime
    ''' <summary>
    ''' These are declared As Object rather than Decimal, so they start as Nothing, not 0, until
    ''' assigned.
    ''' </summary>
    Private GrandTotalConsum As Object
    Private GrandTotalInAmount As Object
    Private GrandTotalOutAmount As Object
    Private GrandTotalClosingAmount As Object
    Private AvgTotalInAmount As Object
    Private AvgTotalOutAmount As Object
    Private AvgTotalClosingAmount As Object

    ''' <summary>
    ''' This is a class, not a structure, so every variable holding one refers to the same
    ''' Quantity and Amount.
    ''' </summary>
    Private Class OpeningValue
        Public Quantity As Decimal
        Public Amount As Decimal
    End Class
    ''' <summary>
    ''' There is no return type, so the result is Object.
    ''' </summary>
    Private Function Multicurrency(ByVal Multipler As Decimal)

    End Function

    Private Sub GetItemMonthlyRows(ByVal rows As Collection.ItemMonthlySummary.MonthlyRowCollection, ByVal Multipler As Decimal)

    End Sub

    ''' <summary>
    ''' The options' stock item (the first by name when none is chosen) month by month over the
    ''' options' period (from its first movement to its last, or today, when none is set): what came
    ''' in, went out (at average cost) and the closing stock of each month (GetStockBalances).
    ''' </summary>
    Public Function GetData() Implements IReportData.GetData
        Dim db As New DBMisc
        If DisplayOptions.StockItemID = 0 Then DisplayOptions.StockItemID = CInt(If(db.ExecuteQueryReturnField("SELECT ID FROM tblStockItem ORDER BY Name"), 0))
        DisplayOptions.StockItemName = CStr(db.ExecuteQueryReturnField("SELECT Name FROM tblStockItem WHERE ID = @p0", DisplayOptions.StockItemID) & "")
        Dim span As DataRow = db.GetDataTableSQL("SELECT MIN(VoucherDate) AS FirstDate, MAX(VoucherDate) AS LastDate FROM StockVoucherLines WHERE StockItemsID = @p0 AND Direction <> 0", DisplayOptions.StockItemID).Rows(0)
        dtStartDt = If(DisplayOptions.StartDate <> Date.MinValue, DisplayOptions.StartDate, If(IsDBNull(span("FirstDate")), Today, CDate(span("FirstDate"))))
        dtEndDt = If(DisplayOptions.EndDate <> Date.MinValue, DisplayOptions.EndDate, If(IsDBNull(span("LastDate")), Today, CDate(span("LastDate"))))
        data = New Collection.ItemMonthlySummary.MainRow With {.MonthlyRows = GetMonthlyRowCollection(False)}
        Return data
    End Function

    Public Property Options() As Object Implements IReportData.Options
        Get
            Return DisplayOptions
        End Get
        Set(ByVal Value As Object)
            DisplayOptions = CType(Value, ParamItemMonthlySummary)
        End Set
    End Property

    ''' <summary>A row per month of the period (the first and last cut to the period) with the item's movement in it; none where there is no such item (a company without stock items).</summary>
    Private Function GetMonthlyRowCollection(ByVal bInternal As Boolean) As Collection.ItemMonthlySummary.MonthlyRowCollection
        Dim rows As New Collection.ItemMonthlySummary.MonthlyRowCollection
        Dim month As New Date(dtStartDt.Year, dtStartDt.Month, 1)
        While month <= dtEndDt
            Dim first As Date = If(month < dtStartDt, dtStartDt, month)
            Dim last As Date = If(month.AddMonths(1).AddDays(-1) > dtEndDt, dtEndDt, month.AddMonths(1).AddDays(-1))
            Dim b As DataRow = ReportsCore.modDeclare.GetStockBalances(first, last).Select().FirstOrDefault(Function(r) CInt(r("ID")) = DisplayOptions.StockItemID)
            If b Is Nothing Then Return rows
            Dim row As New Collection.ItemMonthlySummary.MonthlyRow With {.Particulars = month.ToString("MMMM yyyy"), .RangeMin = first, .RangeMax = last, .Cols = New Collection.ItemMonthlySummary.ColGroupCollection}
            row.Cols.Add(New Collection.ItemMonthlySummary.ColGroup With {.InwardQty = CDec(b("InQuantity")), .InwardAmount = CDec(b("InAmount")), .OutwardQty = CDec(b("OutQuantity")), .OutwardAmount = CDec(b("OutValue")), .ClosingQty = CDec(b("ClosingQty")), .ClosingAmount = CDec(b("ClosingValue"))})
            rows.Add(row)
            month = month.AddMonths(1)
        End While
        Return rows
    End Function

    Private Sub CalculateHighLowBalances()
    End Sub

    Private Function CheckNull(ByVal value As Object) As Decimal

    End Function

End Class
