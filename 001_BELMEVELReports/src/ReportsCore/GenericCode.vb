' Shared report helpers sit in public modules, so each member can be called unqualified wherever
' the namespace is imported: combo fillers, enums, date-format constants, and stock and order
' queries. Stock figures flow one way. GetStockBalances runs a single grouped query over
' tblStockItem and StockVoucherLines, then works out each item's opening, movement, closing and
' average rate in memory. GetClosingStock filters and totals those rows. GetOrderLines sets order
' lines against the invoice lines that name them. The Public fields of modDeclare are process-wide
' state that any caller can read and write.
Option Strict Off
Option Explicit On 
Imports BELMEVEL.Reports.ReportsCore
Imports Modules.UtilityFunctions
Imports System.Resources
Imports System.Reflection
Imports DBOperations.Enumerators
Imports System.Data.SqlClient
Imports Modules

Namespace ReportsCore

    ''' <summary>
    ''' Every member of a Public Module is shared and callable without qualification from anywhere
    ''' that imports BELMEVEL.Reports.ReportsCore.
    ''' </summary>
    Public Module modClosingQty
        Public Function RemoveBrackets(ByVal sTemp As String) As String

        End Function

        Public Function GetLedgerCurrentBalance(ByVal ledgerID As Integer, _
                                                ByRef mVoucherDate As Date) As Decimal

        End Function

    End Module

    Public Module modAPI

        Public Function gbKeyIsPressed(ByVal nVirtKeyCode As System.Windows.Forms.Keys) As Boolean
        End Function

        Public Function CB2I(ByRef [bool] As Boolean) As Short
        End Function


        Public Function CheckNull(ByVal v As Object) As Decimal

        End Function

        Public Function GetPeriod(ByRef sGroupBy As String) As Integer

        End Function


        Public Function DaysInMonth(ByRef dteInput As Date) As Short

        End Function


        Public Sub ProperCase(ByRef Ctl As TextBox, ByRef KeyCode As Short)

        End Sub

        Public Function GetFileText(ByVal sFIle As String) As String

        End Function

    End Module

    Public Module modDeclare

        ''' <summary>
        ''' Starts at 1, so a variable left at its default of 0 matches none of the members.
        ''' </summary>
        Public Enum eAmountNature
            Income = 1
            Expenditure = 2
            Assets = 3
            Liability = 4
        End Enum

        ''' <summary>
        ''' The numbers skip 3, 5 and 6, so an integer must be mapped back to a member by its value,
        ''' never by its position in the list. Renumbering changes what any integer already holding
        ''' one of these values means.
        ''' </summary>
        Public Enum CostingMethod
            ZeroCost = 0
            AverageCost = 1
            FIFO = 2
            LIFO = 4
            StdCost = 7
        End Enum

        ''' <summary>
        ''' Also starts at 1, so an unset variable (0) is none of these types.
        ''' </summary>
        Public Enum eVchType
            All_Type = 1
            All_AccountingType = 2
            All_InventoryType = 3
            Custom = 4
        End Enum

        ''' <summary>
        ''' Custom .NET date patterns: MMMM and MMM give the full and abbreviated month names of the
        ''' current culture, d is the day without a leading zero, and yy and yyyy are two- and
        ''' four-digit years. With no As clause, each constant takes the type String from its
        ''' literal.
        ''' </summary>
        Public Const DT_FULL_MONTH = "MMMM"
        Public Const DT_SHORT_MONTH = "MMM"
        Public Const DT_DAILY = "d-MMM"
        Public Const DT_MONTH_YEAR = "MMM-yy"
        Public Const D_MMM_YYYY = "d-MMM-yyyy"
        Public Const sStdSpacing = "  "
        ''' <summary>
        ''' Module-level Public fields exist once for the whole process and start False, so a change
        ''' made by one caller is seen by every later caller.
        ''' </summary>
        Public bUseAliasLedgerName As Boolean
        Public gIsAliasName As Boolean
        Public gIsGroupAliasName As Boolean

        Public Function GetCurrencyExchangeText(ByVal options As ReportOptionsBase) As String

        End Function

        Friend Function GetStockItemSqlwithPartNoAndAliases() As String
        End Function

        Friend Function GetLedgerSqlwithAliases() As String

        End Function

        Friend Function GetStockGroupSqlwithAliases() As String

        End Function

        Friend Function GetGroupSqlwithAliases() As String

        End Function

        Public Function GetResPath(ByVal resName As String) As String

        End Function

        Friend Function GetProfitAndLossTransferred(ByVal startDate As Date, ByVal endDate As Date) As Decimal
        End Function
        Public Function FindItemIndexFromExtraData(ByVal cboVchType As System.Windows.Forms.ComboBox, ByVal index As Integer) As Integer
        End Function

        Public Sub FillComboTDSLedgerName(ByRef ctl As Object)

        End Sub

        Public Sub FillComboLedgerName(ByRef ctl As Object)

        End Sub

        Public Sub FillComboLedgerName(ByRef ctl As BELMEVEL.UI.Controls.AutoCompleteCombo, ByVal s As String)

        End Sub

        Public Sub FillVchTypeNew(ByRef ctl As System.Windows.Forms.ComboBox)

        End Sub

        Public Sub FillVchType(ByRef ctl As Object)

        End Sub

        Public Sub FillVchRegister(ByRef ctl As Object)

        End Sub

        Public Sub FillVoucherType(ByRef ctl As Object)

        End Sub

        Public Sub FillComboWithVoucherType(ByRef ctl As Object)

        End Sub

        Public Sub FillComboWithVoucherAllTypes(ByRef ctl As Object)

        End Sub

        Public Sub FillComboWithLedgerEntries(ByRef ctl As System.Windows.Forms.ComboBox)

        End Sub

        Public Sub FillAppStkItemCombo(ByRef ctl As System.Windows.Forms.ComboBox)

        End Sub

        ''' <summary>Lists the stock items (value ID, text Name) by name.</summary>
        Public Sub FillStockItemCombo(ByRef ctl As BELMEVEL.UI.Controls.AutoCompleteCombo)
            ctl.PopulateFromDataTable(New DBMisc().GetDataTableSQL("SELECT ID, Name FROM tblStockItem ORDER BY Name"), "ID", "Name")
        End Sub

        Public Sub FillBatchCombo(ByRef ctl As BELMEVEL.UI.Controls.AutoCompleteCombo, ByVal stockItemID As Integer)

        End Sub

        Public Sub FillStockGroupCombo(ByRef ctl As System.Windows.Forms.ComboBox)
        End Sub

        Public Sub FillBrandCombo(ByRef ctl As System.Windows.Forms.ComboBox)

        End Sub
        Public Sub FillBudgetCombo(ByRef ctl As System.Windows.Forms.ComboBox)

        End Sub

        Public Sub FillGroupCombo(ByRef ctl As BELMEVEL.UI.Controls.AutoCompleteCombo, ByVal sSQL As String)

        End Sub
        Public Sub FillGroupCombo(ByRef ctl As BELMEVEL.UI.Controls.AutoCompleteCombo, ByVal sGroupsID As String, ByVal bAddAll As Boolean)

        End Sub
        Public Sub FillGroupCombo(ByRef ctl As BELMEVEL.UI.Controls.AutoCompleteCombo, ByVal PL As Boolean)
        End Sub

        Public Sub FillComboWithPeriodicity(ByRef ctl As System.Windows.Forms.ComboBox)

        End Sub

        Private Function GetDataTableFromMyItems(ByVal al As ArrayList) As DataTable

        End Function

        Public Sub Chk_RecordCount(ByVal Record As Integer)

        End Sub

        Public Function GetOpeningStock(ByVal m_dtStartDt As DateTime, ByVal m_dtEndDt As DateTime, ByVal m_lValuationType As Integer) As Decimal

        End Function


        Public Function GetClosingStockValueX(ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date) As Decimal

        End Function

        ''' <summary>The closing stock at endDate of the stock item named filter (every item when empty).</summary>
        Public Function GetClosingStock(ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal endDate As Date, ByVal filter As String) As BELMEVEL.Reports.Collection.StockDetails
            ' In GetStockBalances, closing quantity and value add opening and period movement back
            ' together, so they come out the same for any start date. Passing Date.MinValue here
            ' only turns every line into period movement.
            Return GetClosingStock(method, Date.MinValue, endDate, filter)
        End Function

        ''' <summary>The closing stock at endDate of the stock item named filter (every item when empty): quantity, value and the average rate it is valued at.</summary>
        Public Function GetClosingStock(ByVal method As BELMEVEL.StockValuation.eValuationMethod, ByVal startDate As Date, ByVal endDate As Date, ByVal filter As String) As BELMEVEL.Reports.Collection.StockDetails
            ' A row is kept when filter is empty or matches Name ignoring case. A name that
            ' matches no item leaves an empty array, whose sums are 0.
            Dim rows As DataRow() = GetStockBalances(startDate, endDate).Select().Where(Function(r) filter = "" OrElse String.Equals(CStr(r("Name")), filter, StringComparison.OrdinalIgnoreCase)).ToArray()
            Dim qty As Decimal = rows.Sum(Function(r) CDec(r("ClosingQty")))
            Dim value As Decimal = rows.Sum(Function(r) CDec(r("ClosingValue")))
            ' The average is recomputed from the totals rather than taken from any row's Rate, so
            ' with several items it is weighted by quantity: 27 units worth 324 plus 13 worth 135
            ' give 40, 459 and 11.475. A zero total quantity returns rate 0 instead of dividing by
            ' zero.
            Return New BELMEVEL.Reports.Collection.StockDetails(qty, value, If(qty = 0, 0D, value / qty))
        End Function

        ''' <summary>
        ''' Each stock item's movement over startDate to endDate from its opening balance and the stock
        ''' lines of live vouchers (StockVoucherLines): one row per item (ID, Name) with its opening
        ''' (before startDate), inward, outward and closing quantity and value, Rate the weighted
        ''' average cost (opening and every inward up to endDate) outward and closing stock are valued
        ''' at, and SalesValue what the outward lines were billed at. A MinValue date is open.
        ''' </summary>
        Friend Function GetStockBalances(ByVal startDate As Date, ByVal endDate As Date) As DataTable
            ' Open bounds become concrete dates: a MinValue start becomes the fixed early date
            ' below, so every line dated from then on counts as period movement, and a MinValue
            ' end becomes Date.MaxValue.Date, which puts no upper limit on the lines joined.
            If startDate = Date.MinValue Then startDate = New Date(1900, 1, 1)
            If endDate = Date.MinValue Then endDate = Date.MaxValue.Date
            ' The date test sits in the LEFT JOIN's ON clause rather than in a WHERE, so items
            ' with no lines up to endDate still appear. Each SUM picks lines by which side of @p0
            ' (startDate) they fall on and by Direction, 1 for inward and -1 for outward; a line
            ' with any other Direction adds to none of the sums. SalesValue is the Amount on
            ' outward lines, what they were billed at.
            Dim dt As DataTable = New DBMisc().GetDataTableSQL(
                "SELECT s.ID, s.Name, ISNULL(s.Openingbalance, 0) AS OpQty, ISNULL(s.Openingvalue, 0) AS OpValue, " &
                "SUM(CASE WHEN l.VoucherDate < @p0 AND l.Direction = 1 THEN l.Quantity ELSE 0 END) AS InBefore, " &
                "SUM(CASE WHEN l.VoucherDate < @p0 AND l.Direction = -1 THEN l.Quantity ELSE 0 END) AS OutBefore, " &
                "SUM(CASE WHEN l.VoucherDate < @p0 AND l.Direction = 1 THEN l.Amount ELSE 0 END) AS InValueBefore, " &
                "SUM(CASE WHEN l.VoucherDate >= @p0 AND l.Direction = 1 THEN l.Quantity ELSE 0 END) AS InQty, " &
                "SUM(CASE WHEN l.VoucherDate >= @p0 AND l.Direction = 1 THEN l.Amount ELSE 0 END) AS InValue, " &
                "SUM(CASE WHEN l.VoucherDate >= @p0 AND l.Direction = -1 THEN l.Quantity ELSE 0 END) AS OutQty, " &
                "SUM(CASE WHEN l.VoucherDate >= @p0 AND l.Direction = -1 THEN l.Amount ELSE 0 END) AS SalesValue " &
                "FROM tblStockItem s LEFT JOIN StockVoucherLines l ON l.StockItemsID = s.ID AND l.VoucherDate <= @p1 " &
                "GROUP BY s.ID, s.Name, s.Openingbalance, s.Openingvalue ORDER BY s.Name", startDate, endDate)
            ' These columns are not in the query; the loop below fills them for each row from the
            ' raw sums.
            For Each c As String In {"Rate", "OpeningQty", "OpeningValue", "InQuantity", "InAmount", "OutQuantity", "OutValue", "Sales", "ClosingQty", "ClosingValue"}
                dt.Columns.Add(c, GetType(Decimal))
            Next
            For Each r As DataRow In dt.Rows
                Dim row As DataRow = r
                ' Reads a column as Decimal and treats DBNull as 0; the lambda closes over row,
                ' the current item.
                Dim n As Func(Of String, Decimal) = Function(c) If(IsDBNull(row(c)), 0D, CDec(row(c)))
                ' Rate is one weighted average over opening stock and every inward line up to
                ' endDate, rounded to 4 places, and it values opening, outward and closing stock
                ' alike. Example: opening 10 worth 100, 10 in before start worth 120 and 20 in
                ' during the range worth 260 give 480 / 40 = 12. No quantity at all gives rate 0.
                Dim costQty As Decimal = n("OpQty") + n("InBefore") + n("InQty")
                Dim rate As Decimal = If(costQty = 0, 0D, Math.Round((n("OpValue") + n("InValueBefore") + n("InValue")) / costQty, 4))
                ' Continuing the example with 5 out before start and 8 out during the range:
                ' opening is 10 + 10 - 5 = 15 and closing is 15 + 20 - 8 = 27. More outward than
                ' inward leaves a negative quantity, and its value at rate is negative too.
                Dim opening As Decimal = n("OpQty") + n("InBefore") - n("OutBefore")
                Dim closing As Decimal = opening + n("InQty") - n("OutQty")
                r("Rate") = rate
                r("OpeningQty") = opening
                ' While nothing has gone out before start, the opening value is the exact summed
                ' cost; otherwise it is opening quantity at rate, here 15 x 12 = 180. Because rate
                ' includes inward lines after start, this opening value can change when only
                ' endDate changes.
                r("OpeningValue") = If(n("OutBefore") = 0, n("OpValue") + n("InValueBefore"), Math.Round(opening * rate, 2))
                r("InQuantity") = n("InQty")
                r("InAmount") = n("InValue")
                r("OutQuantity") = n("OutQty")
                ' Outward stock is costed at rate (8 x 12 = 96) and kept apart from Sales, the
                ' billed SalesValue.
                r("OutValue") = Math.Round(n("OutQty") * rate, 2)
                r("Sales") = n("SalesValue")
                r("ClosingQty") = closing
                ' Closing value is the exact summed cost (480 in the example if nothing had gone
                ' out) only when no outward line exists at all. Otherwise it is closing quantity
                ' at rate, here 27 x 12 = 324.
                r("ClosingValue") = If(n("OutQty") = 0 AndAlso n("OutBefore") = 0, n("OpValue") + n("InValueBefore") + n("InValue"), Math.Round(closing * rate, 2))
            Next
            Return dt
        End Function

        ''' <summary>
        ''' The lines of the sales orders (kind 21) and purchase orders (kind 12) dated up to endDate,
        ''' each with what the invoices naming its order (StockVoucherLines.OrderNo) brought in or sent
        ''' out of its stock item (Done) and what is still Pending: VouchersID, VoucherNumber,
        ''' VoucherDate, Kind, PartyName, StockItemsID, ItemName, Quantity, Rate, Amount, Done, Pending.
        ''' </summary>
        Friend Function GetOrderLines(ByVal endDate As Date) As DataTable
            ' An open end date puts no upper limit on the orders and invoice lines read.
            If endDate = Date.MinValue Then endDate = Date.MaxValue.Date
            ' Done is a correlated subquery. For each order line it sums the Quantity of every
            ' line up to endDate whose OrderNo equals the order's VoucherNumber, for the same
            ' stock item and with Direction not 0; ISNULL makes it 0 when there are none. Two
            ' lines of one order for the same item are each compared with the full total.
            Dim dt As DataTable = New DBMisc().GetDataTableSQL(
                "SELECT o.VouchersID, o.VoucherNumber, o.VoucherDate, o.Kind, o.PartyName, o.StockItemsID, o.ItemName, o.Quantity, o.Rate, o.Amount, " &
                "ISNULL((SELECT SUM(l.Quantity) FROM StockVoucherLines l WHERE l.OrderNo = o.VoucherNumber AND l.StockItemsID = o.StockItemsID AND l.Direction <> 0 AND l.VoucherDate <= @p0), 0) AS Done " &
                "FROM StockVoucherLines o WHERE o.Kind IN (12, 21) AND o.VoucherDate <= @p0 ORDER BY o.VoucherDate, o.VouchersID", endDate)
            ' The DataTable evaluates this expression column itself, so Pending follows Quantity
            ' and Done if either is edited later, and it never drops below 0: ordered 50 with 30
            ' done gives 20, and with 60 done gives 0.
            dt.Columns.Add("Pending", GetType(Decimal), "IIF(Quantity > Done, Quantity - Done, 0)")
            Return dt
        End Function

        Public Function GetClosingStock(ByVal m_dtEndDt As DateTime, ByVal m_lValuationType As BELMEVEL.StockValuation.eValuationMethod) As Decimal

        End Function


        Public Function SetBoolean(ByVal sValue As String) As Boolean
        End Function

        Public Function GetVchTypeID(ByVal iVoucherID As Integer) As String

        End Function

        Public Function GetOpeningDifference() As Decimal
        End Function

        Public Function SalePurcBillPendingAmount(ByVal startDate As Date, ByVal endDate As Date, ByVal bIsSalesPending As Boolean, Optional ByVal projectID As Integer = 0) As Decimal

        End Function

        Public Function SalesBillPendingAmount(ByVal startDate As Date, ByVal endDate As Date) As Decimal

        End Function

        Public Function PurchaseBillPendingAmount(ByVal startDate As Date, ByVal endDate As Date) As Decimal

        End Function

        Public Function SalesBillPendingAmount(ByVal startDate As Date, ByVal endDate As Date, ByVal projectID As Integer) As Decimal

        End Function

        Public Function PurchaseBillPendingAmount(ByVal startDate As Date, ByVal endDate As Date, ByVal projectID As Integer) As Decimal

        End Function

        Public Function FormatDigit(ByVal value As Decimal) As String
        End Function
        Public Function AddNewCol(ByVal grd As GridExtensions.MyGridControl, ByVal iCol As Integer, ByVal iPattern As Integer, ByVal iStartFromRow As Integer, ByVal Args() As String, Optional ByVal bPercenatge As Boolean = False) As Integer
        End Function

        Public Function GridHeight(ByVal grd As Syncfusion.Windows.Forms.Grid.GridControl, ByVal grdGt As Syncfusion.Windows.Forms.Grid.GridControl, ByVal pnl As System.Windows.Forms.Panel) As Integer

        End Function

        Public Function SplitString(ByVal str As String) As ArrayList
        End Function

        Public Function IsDateValid(ByVal str As String) As Boolean

        End Function

        Public Function ParseTallyDate(ByVal str As String) As Date

        End Function

    End Module

End Namespace
