' Shows the interest earned on one ledger's running balance over a period. SetParam chooses the
' options; by default these are the alphabetically first ledger with interest on, from 1 January
' of this year to today. UpdateReport sets the title and calls ShowGrid. ShowGrid resolves the
' ledger ID from its name and asks GetInterestRanges for balance ranges. It writes one row per
' range into grd and the summed interest into grdGT. GetInterestRanges splits the period at each
' date a voucher changes the balance, and Interest prices each range day by day using the ledger's
' rate and style.
Imports Syncfusion.Windows.Forms.Grid
Imports System.Drawing.Printing

Imports BELMEVEL.Reports.Data
Imports ADODB
Imports BELMEVEL.TPPINTEREST

<Serializable()> _
<BELMEVEL.ColorScheme(BELMEVEL.ENUM_COLORSCHEME.LedgerReports)> _
Public Class frmLedgerInterest
    Inherits BaseReports
    Implements IReportForm, IWindowID
    ''' <summary>
    ''' Set by SetParam(Object). ShowGrid reads LedgerName, StartDate and EndDate from it, but not
    ''' LedgerID.
    ''' </summary>
    Public DisplayOptions As ParamLedgerInterest

#Region "Enumeration"

    ''' <summary>
    ''' Starts at 3 because columns 1 (Particulars) and 2 (Dr/Cr) are addressed by literal numbers.
    ''' The remaining members run from 4 to 9, and Interest (9) doubles as the column count.
    ''' </summary>
    Private Enum ECOL
        Date_Range = 3
        Balance
        Date_from
        Date_to
        Total_Days
        Rate
        Interest
    End Enum

    ''' <summary>
    ''' These values 0 to 3 are compared with the Style column of the ledger's interest rule. Any
    ''' other stored value falls through to the calendar-year branch in Interest.
    ''' </summary>
    Private Enum EInterest
        Equal_Days_Month
        Equal_Days_Year
        Calendar_Month
        Calendar_Year
    End Enum

#End Region


#Region " Data Structure "

    Dim rsInterest As Recordset
    Dim iStartCol, dStartrow, iTotalCol As Integer
    ''' <summary>
    ''' Reset to zero at the start of each ShowGrid, so a refresh does not add to the previous
    ''' total.
    ''' </summary>
    Dim cTotalInterest As Decimal
#End Region

#Region " Default Initialization "

    Private Sub Customize()

    End Sub

#End Region

#Region " User Defined Function "

    ''' <summary>
    ''' The ledger's balance over the period (from its opening balance and vouchers, debit positive), range by range
    ''' between the dates of the vouchers that change it, with the interest on each range at the
    ''' ledger's rate and calculation method (its interest rule); the total interest below.
    ''' </summary>
    Private Sub ShowGrid()
        ' Clearing the rows first keeps a refresh from appending to the previous run's rows.
        grd.RowCount = 0
        grd.ColCount = ECOL.Interest
        For Each h As KeyValuePair(Of Integer, String) In New Dictionary(Of Integer, String) From {{1, "Particulars"}, {2, "Dr/Cr"}, {ECOL.Date_Range, "Date Range"}, {ECOL.Balance, "Balance"},
                {ECOL.Date_from, "From"}, {ECOL.Date_to, "To"}, {ECOL.Total_Days, "Days"}, {ECOL.Rate, "Rate %"}, {ECOL.Interest, "Interest"}}
            grd(0, h.Key).Text = h.Value
        Next
        grd.ColWidth(1) = 150
        grd.ColWidth(ECOL.Date_Range) = 180
        ' The ID is looked up by LedgerName, not taken from DisplayOptions.LedgerID.
        Dim ledgerID As Integer = CInt(CheckNullDecimal(New DBMisc().ExecuteQueryReturnField("SELECT ID FROM LEDGER WHERE Name = @p0", DisplayOptions.LedgerName)))
        cTotalInterest = 0
        ' Each r holds {particulars, from, to, balance, rate, interest}, in the order
        ' GetInterestRanges builds it.
        For Each r As Object() In GetInterestRanges(ledgerID, DisplayOptions.StartDate, DisplayOptions.EndDate)
            Dim balance As Decimal = CDec(r(3))
            dStartrow = grd.RowCount + 1
            grd.RowCount = dStartrow
            grd(dStartrow, 1).Text = CStr(r(0))
            ' The sign goes into this column and the balance column shows the absolute value. A
            ' zero balance is labelled Dr.
            grd(dStartrow, 2).Text = If(balance < 0, "Cr", "Dr")
            grd(dStartrow, ECOL.Date_Range).Text = CDate(r(1)).ToString("dd-MMM-yyyy") & " to " & CDate(r(2)).ToString("dd-MMM-yyyy")
            grd.Float(dStartrow, ECOL.Balance) = Math.Abs(balance)
            grd(dStartrow, ECOL.Date_from).Text = CDate(r(1)).ToString("dd-MMM-yyyy")
            grd(dStartrow, ECOL.Date_to).Text = CDate(r(2)).ToString("dd-MMM-yyyy")
            ' Both ends are counted, as in Interest's loop. For example, a range from the 1st to
            ' the 10th gives 9 + 1 = 10 days.
            grd.Float(dStartrow, ECOL.Total_Days) = (CDate(r(2)) - CDate(r(1))).Days + 1
            grd.Float(dStartrow, ECOL.Rate) = CDec(r(4))
            grd.Float(dStartrow, ECOL.Interest) = CDec(r(5))
            ' The total adds interest amounts that were already rounded to 2 places per range, so
            ' it matches the sum of the visible rows.
            cTotalInterest += CDec(r(5))
        Next
        ' grdGT copies grd's column count and widths so the total sits under the Interest column.
        grdGT.ColCount = ECOL.Interest
        grdGT.ColWidth(1) = grd.ColWidth(1)
        grdGT.ColWidth(ECOL.Date_Range) = grd.ColWidth(ECOL.Date_Range)
        grdGT.RowCount = 1
        grdGT(0, 1).Text = "Total Interest"
        grdGT.Float(0, ECOL.Interest) = cTotalInterest
    End Sub

    ''' <summary>
    ''' The ranges of the ledger's balance over startDate..endDate, each as particulars (the voucher
    ''' that starts it), from, to, balance (debit positive), rate and interest (debit positive). A
    ''' voucher changes the balance from its date on. The rate and method are the ledger's interest
    ''' rule, when its interest calculation is on; else the rate is 0.
    ''' </summary>
    Friend Shared Function GetInterestRanges(ByVal ledgerID As Integer, ByVal startDate As Date, ByVal endDate As Date) As List(Of Object())
        Dim db As New DBMisc()
        ' A rule is found only while the ledger's IsInterestOn flag is 1. When several detail rows
        ' exist, the one with the lowest LedgerInterestDetailID is used.
        Dim rule As DataTable = db.GetDataTableSQL("SELECT d.InterestRate, d.Style FROM LedgerInterestDetail d INNER JOIN LEDGER l ON l.ID = d.BillID WHERE l.ID = @p0 AND l.IsInterestOn = 1 ORDER BY d.LedgerInterestDetailID", ledgerID)
        ' With no rule, rate and style are both 0, so every range is listed with zero interest.
        Dim rate As Decimal = If(rule.Rows.Count = 0, 0D, CheckNullDecimal(rule.Rows(0)("InterestRate")))
        Dim style As Integer = If(rule.Rows.Count = 0, 0, CInt(CheckNullDecimal(rule.Rows(0)("Style"))))
        ' Shared filter for the in-period query. It leaves out cancelled and optional vouchers.
        Const lines As String = "FROM AccountingAllocations a INNER JOIN Vouchers v ON v.VouchersID = a.VouchersID WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND a.LedgerID = @p0 "
        ' Opening balance is everything before startDate, including opening entries.
        ' DeemedPositive amounts add and the others subtract, so debit is positive.
        Dim balance As Decimal = CheckNullDecimal(db.ExecuteQueryReturnField("SELECT SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND a.LedgerID = @p0 AND v.VoucherDate < @p1", ledgerID, startDate.Date))
        ' Summed per voucher date, so several vouchers on one day make a single change. That
        ' change is labelled with the smallest voucher number of the day.
        Dim changes As DataTable = db.GetDataTableSQL("SELECT v.VoucherDate, MIN(v.VoucherNumber) AS VoucherNumber, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) AS Amount " & lines &
            "AND v.VoucherDate >= @p1 AND v.VoucherDate <= @p2 GROUP BY v.VoucherDate ORDER BY v.VoucherDate", ledgerID, startDate.Date, endDate.Date)
        Dim ranges As New List(Of Object())
        Dim from As Date = startDate.Date
        Dim particulars As String = "Opening Balance"
        ' Runs one pass past the last change (i = Count) so that the final range can be closed at
        ' endDate.
        For i As Integer = 0 To changes.Rows.Count
            ' A range ends the day before the next change. For example, with a period of the 1st
            ' to the 30th and vouchers on the 10th and 20th, the ranges are 1–9 (opening balance),
            ' 10–19 and 20–30.
            Dim upTo As Date = If(i < changes.Rows.Count, CDate(changes.Rows(i)("VoucherDate")).Date.AddDays(-1), endDate.Date)
            ' A voucher on startDate gives upTo one day before from, so no Opening Balance row is
            ' added. Interest is rounded to 2 places for each range.
            If upTo >= from Then ranges.Add(New Object() {particulars, from, upTo, balance, rate, Math.Round(Interest(balance, rate, style, from, upTo), 2)})
            ' Leaves before reading changes.Rows(Count), which does not exist.
            If i = changes.Rows.Count Then Exit For
            from = CDate(changes.Rows(i)("VoucherDate")).Date
            particulars = CStr(changes.Rows(i)("VoucherNumber"))
            ' The balance changes after the previous range has been added, so the new balance
            ' applies from the voucher's date onward.
            balance += CDec(changes.Rows(i)("Amount"))
        Next
        Return ranges
    End Function

    ''' <summary>
    ''' The interest on balance from from to upTo (both counted) at rate % a year, by the method
    ''' (EInterest): 30-day months (360 days a year), 365-day years, or the days of each calendar
    ''' month (a twelfth of the rate a month) or of each calendar year.
    ''' </summary>
    Friend Shared Function Interest(ByVal balance As Decimal, ByVal rate As Decimal, ByVal style As Integer, ByVal from As Date, ByVal upTo As Date) As Decimal
        ' Decimal starts at 0, so the result is 0 when upTo is before from and the loop never
        ' runs.
        Dim result As Decimal
        Dim d As Date = from
        ' Adds one day's interest per day, from `from` to upTo inclusive. Under the calendar
        ' styles, each day uses its own month or year.
        While d <= upTo
            Select Case style
                ' 30-day months mean a 360-day year. For example, balance 36000 at 12 gives 36000
                ' × 12 / 100 / 360 = 12 a day, or 120 over 10 days. A negative balance gives
                ' negative interest.
                Case EInterest.Equal_Days_Month : result += balance * rate / 100D / 360D
                Case EInterest.Equal_Days_Year : result += balance * rate / 100D / 365D
                ' A month's daily shares add up to exactly rate/12 of the balance, whatever its
                ' length. For example, 12000 at 12 gives 120 for a 28-day February, which is about
                ' 4.2857 a day.
                Case EInterest.Calendar_Month : result += balance * rate / 100D / 12D / Date.DaysInMonth(d.Year, d.Month)
                ' Covers Calendar_Year and any unrecognised style. The day's share uses 366 in a
                ' leap year and 365 otherwise.
                Case Else : result += balance * rate / 100D / If(Date.IsLeapYear(d.Year), 366D, 365D)
            End Select
            d = d.AddDays(1)
        End While
        Return result
    End Function


    Private Sub MakeColumn()
    End Sub

    Private Sub PutColorLine()

    End Sub

    Private Sub FillRows()

    End Sub


#End Region
    Public Function GetLedgerName() As String
    End Function

#Region " Form Events "

   
    Private Sub frmLedgerInterest_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)


    End Sub


    Private Sub frmLedgerInterest_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub
#End Region

#Region " Grid Specific "
    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)


    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)

    End Sub
    Private Sub grdGT_LeftColChanged(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs) Handles grdGT.LeftColChanged

    End Sub

#End Region

    Private Sub IReportForm_Preview()

    End Sub

    ''' <summary>
    ''' Rebuilds the report from the current DisplayOptions.
    ''' </summary>
    Public Overloads Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        UpdateReport()
    End Sub

    Public Sub CallReceivableForInterest()
    End Sub

    Public Function TestForBillwiseOn(ByVal LedgerId As Integer) As Boolean
    End Function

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

#Region " IReportForm "

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' SetupReportParam runs first. The default options are built only if nothing has set
        ' DisplayOptions by the time it returns.
        Me.SetupReportParam("", "") 'Load from XMLFile
        ' By default the first ledger whose interest calculation is on, over this year.
        If DisplayOptions Is Nothing Then SetParam(New ParamLedgerInterest With {.LedgerName = CheckNullString(New DBMisc().ExecuteQueryReturnField("SELECT MIN(Name) FROM LEDGER WHERE IsInterestOn = 1")), .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        ' CType throws if Options is a different type. The same object is also stored as the base
        ' class's Options.
        DisplayOptions = CType(Options, ParamLedgerInterest)
        MyBase.Options = Options
    End Sub

    Public Overloads Sub ResizeToFit() Implements IReportForm.ResizeToFit

    End Sub

    Public Overloads Sub UpdateReport() Implements IReportForm.UpdateReport
        ' Sets the title first, then rebuilds the grid.
        Text = GetReportTitle()
        ShowGrid()
    End Sub

    Public Function GetReportTitle() As String Implements IReportForm.GetReportTitle
        Return "Interest: " & DisplayOptions.LedgerName
    End Function

    Public Function GetDateRange() As String Implements IReportForm.GetDateRange
        ' Defers the date range text to the base report.
        Return MyBase.GetDateRange()
    End Function

    Public Function GetGridMergeOrder() As Boolean() Implements IReportForm.GetGridMergeOrder

    End Function

    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl() Implements IReportForm.GetGrids
        ' The detail grid comes first and the total grid second.
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function

    Protected Overloads Overrides Function GetXML() As String
    End Function


#End Region

End Class
