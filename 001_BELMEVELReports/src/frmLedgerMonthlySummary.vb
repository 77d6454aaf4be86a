' Shows one ledger's or group's movement month by month. SetParam adopts options already held in
' the base Options, such as those from the drill-down constructor. Otherwise it uses the CASH
' group from 1 January of this year to today. UpdateReport sets the title and calls ShowGrid.
' ShowGrid sums everything before StartDate as the opening balance and fetches every allocation
' line in the period. It then buckets the lines by calendar month in memory, writes each month's
' debit, credit and running closing balance into grd, and puts the totals into grdGT.
Imports Syncfusion.Windows.Forms.Grid
Imports System.Drawing.Printing

Imports BELMEVEL.Reports.Data
Imports ADODB

<Serializable()> _
<BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.LedgerReports)> _
Public Class frmLedgerMonthlySummary
    Inherits BaseReports
    Implements IReportForm, IWindowID

#Region "Variable Declaration"
    Private columnGroup As Collection.BalanceSheet.ColGroupCollection


    Private BSMergeData As LedgerMonthlySummaryData
    Private merge As Collection.MonthlySummary.MainRow
    Private data As Collection.MonthlySummary.MainRow
    Private arrColGroupId() As String
    Private arrCompanyDate As ArrayList    'To store the company paramenter as a single array
    Private arrTotal() As Decimal
    Private arrColumnRange() As ColumnRange(Of ParamBalanceSheet) 'To capture start & End Date for each parameter
    Dim ledgername As String
    ''' <summary>
    ''' ShowGrid reads only LedgerName, StartDate and EndDate from these options.
    ''' </summary>
    Public DisplayOptions As ParamLedgerMonthlySummary
#End Region

#Region " Data Structure "


    Dim sLedgerList As String
    Dim iStartCol, dStartrow As Integer
    Dim lAutoColGroup As Integer
    Dim iTotalCol, iPercentCol, iClosingCol, iTransCol As Integer
#End Region

#Region "Common Functions"

    Private Sub Customize()

    End Sub

#End Region

#Region " User Defined Function "

    ''' <summary>
    ''' The ledger (or the ledgers of the group) named by the options' LedgerName, month by month
    ''' over the period: the opening balance, each month's debits, credits and closing balance (debit
    ''' positive), and the period's totals below.
    ''' </summary>
    Private Sub ShowGrid()
        ' @p0 matches a ledger with that name, any ledger directly under a group with that name,
        ' or any ledger under a child of that group. Groups deeper than that are not reached.
        ' Cancelled and optional vouchers are left out, and the opening-balance entries are
        ' included through the WithOpening tables.
        Const where As String = "FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID LEFT JOIN [Group] g ON g.GroupID = l.ParentID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND (l.Name = @p0 OR g.Name = @p0 OR g.ParentID IN (SELECT GroupID FROM [Group] WHERE Name = @p0)) "
        Dim db As New DBMisc()
        ' ISNULL turns "no lines" into 0, so CDec always gets a number. DeemedPositive amounts add
        ' and the others subtract, so debit is positive.
        Dim closing As Decimal = CDec(db.ExecuteQueryReturnField("SELECT ISNULL(SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END), 0) " & where & "AND v.VoucherDate < @p1", DisplayOptions.LedgerName, DisplayOptions.StartDate))
        ' Returns raw lines rather than monthly sums; the grouping by month happens in the loop
        ' below.
        Dim lines As DataTable = db.GetDataTableSQL("SELECT v.VoucherDate, a.Amount, a.DeemedPositive " & where & "AND v.VoucherDate >= @p1 AND v.VoucherDate <= @p2", DisplayOptions.LedgerName, DisplayOptions.StartDate, DisplayOptions.EndDate)
        Dim months As New List(Of Date)
        ' Begins at day 1 of StartDate's month, so a start on the 15th still gets that month's
        ' row. Only lines from the 15th on fall into it. A start on the 15th of one month and an
        ' end on the 10th of the month two later gives three rows.
        Dim m As New Date(DisplayOptions.StartDate.Year, DisplayOptions.StartDate.Month, 1)
        While m <= DisplayOptions.EndDate
            months.Add(m)
            m = m.AddMonths(1)
        End While
        grd.ColCount = 4
        grdGT.ColCount = 4
        ' Row 1 holds the opening balance and rows 2 onward hold the months, which is why months
        ' are written at row i + 2.
        grd.RowCount = months.Count + 1
        grdGT.RowCount = 1
        grd.Alpha(0, 1) = "Particulars" : grd.Alpha(0, 2) = "Debit" : grd.Alpha(0, 3) = "Credit" : grd.Alpha(0, 4) = "Closing Balance"
        grd.ColWidth(1) = 140
        grd.Alpha(1, 1) = "Opening Balance"
        grd.Float(1, 4) = closing
        Dim drTotal, crTotal As Decimal
        For i As Integer = 0 To months.Count - 1
            Dim month As Date = months(i)
            ' This is a deferred query over every line, evaluated separately for debit and credit.
            ' Each month therefore scans all lines twice.
            Dim inMonth = lines.Rows.Cast(Of DataRow)().Where(Function(r) CDate(r("VoucherDate")).Year = month.Year AndAlso CDate(r("VoucherDate")).Month = month.Month)
            ' DeemedPositive lines count as debit and the rest as credit, with amounts summed as
            ' stored.
            Dim dr As Decimal = inMonth.Where(Function(r) CBool(r("DeemedPositive"))).Sum(Function(r) CDec(r("Amount")))
            Dim cr As Decimal = inMonth.Where(Function(r) Not CBool(r("DeemedPositive"))).Sum(Function(r) CDec(r("Amount")))
            ' The closing balance carries into the next month. For example, opening 1000, debit
            ' 500 and credit 200 give 1300, which becomes the next month's starting point.
            closing += dr - cr
            drTotal += dr
            crTotal += cr
            grd.Alpha(i + 2, 1) = month.ToString("MMMM yyyy")
            grd.Float(i + 2, 2) = dr
            grd.Float(i + 2, 3) = cr
            grd.Float(i + 2, 4) = closing
        Next
        grdGT.Alpha(0, 1) = "Grand Total"
        grdGT.Float(0, 2) = drTotal
        grdGT.Float(0, 3) = crTotal
        ' After the loop this equals the last month's closing balance.
        grdGT.Float(0, 4) = closing
    End Sub

    Private Sub MakeAutoColumn(ByRef lAutoColGroup As Integer)

    End Sub


    Private Sub PutColorLine()

    End Sub

#End Region

#Region " Filling Values "

    Private Sub FillData(ByVal MonthlyRow As Collection.MonthlySummary.MainRow, ByRef datarow As Integer)
    End Sub

    Private Sub PutGrandTotal(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)
    End Sub

    Private Sub PutAverage(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)

    End Sub

    Private Sub PutHighLowBal(ByVal MonthlyRow As Collection.MonthlySummary.MainRow)

    End Sub

    Private Sub FillHighLowAmount(ByRef datarow As Integer, ByVal cAmount As Decimal, ByVal dtAmountDt As Date, ByVal dataCol As Integer)
    End Sub

    Private Sub FillHighLowAmount(ByRef datarow As Integer, ByVal cAmount As Decimal, ByVal dtAmountDt As String, ByVal dataCol As Integer)
    End Sub

    Private Function GetReportName() As String
    End Function

#End Region

#Region " Form Events "

    Private Sub frmLedgerMonthlySummary_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    Private Sub frmLedgerMonthlySummary_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub frmLedgerMonthlySummary_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

#End Region

#Region " Grid Specific "

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown

    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)

    End Sub

#End Region

#Region " I Report Form "

    Public Overloads Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' Rebuilds the report from the current DisplayOptions.
        UpdateReport()
    End Sub

#End Region

#Region " ICustomizable "

    Private Overloads Sub ShowCustomize(ByVal eTab As BELMEVEL.eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements BELMEVEL.ICustomizable.ShowCustomize
        ' Passes the current options to the base form's customise dialog.
        ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)
    End Sub

#End Region

#Region " IWindowID "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID

    End Function

#End Region

    Private Sub frmLedgerMonthlySummary_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    End Sub

    Public Overloads Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        Me.SetupReportParam("", "") 'Load from XMLFile
        ' If(Options, ...) prefers options already in the base class, such as those set by
        ' New(options). The CASH default is built only when both are empty.
        If DisplayOptions Is Nothing Then SetParam(If(Options, New ParamLedgerMonthlySummary With {.LedgerName = SQL.Group.CASH, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today}))
    End Sub

    Public Overloads Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' CType throws if Options is a different type. The same object is also kept as the base
        ' class's Options.
        DisplayOptions = CType(Options, ParamLedgerMonthlySummary)
        MyBase.Options = Options
    End Sub

    Public Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Overloads Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Sets the title first, then rebuilds the grid.
        Text = GetReportTitle()
        ShowGrid()
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Monthly Summary: " & DisplayOptions.LedgerName
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange

    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' The detail grid comes first and the total grid second.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

    Protected Overloads Overrides Function GetXML() As String

    End Function

    ''' <summary>The report opened on the given options (SetParam still applies them).</summary>
    Public Sub New(ByVal options As ParamLedgerMonthlySummary)
        ' Runs the parameterless constructor first. It then only stores the options, and SetParam
        ' later turns them into DisplayOptions.
        Me.New()
        Me.Options = options
    End Sub

    ''' <summary>Whether the report was opened from another report's row (a drill-down).</summary>
    Public Property IsDrilldown As Boolean

End Class
