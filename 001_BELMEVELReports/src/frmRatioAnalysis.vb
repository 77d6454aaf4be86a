' Builds a ratio analysis grid from voucher allocations. UpdateReport calls ShowGrid, which first
' runs GetGroupDetail to total every group together with its sub-groups into dicGroupTotal and to
' derive current assets and liabilities, working capital, sales, gross profit and nett profit.
' MakeColumns, FillGroups and FillRatios then write the rows, and FillGroupData and FillRatioData
' share a ByRef row counter so each section continues where the last one stopped. Total reads
' dicGroupTotal, taking a Group.ePositonIndex value as the group ID. SetParam must run before
' UpdateReport, since the dates and ShowExplanation come from DisplayOptions.
Imports BELMEVEL.Reports.Collection.BalanceSheet
Imports System.Drawing.Color
Imports ADODB
Imports BELMEVEL.BELMEVELDataException
Imports System.ComponentModel

<Serializable()> _
<ColorSchemeAttribute(902)> _
Public Class frmRatioAnalysis
    Inherits BaseReports
    Implements IReportform, IWindowID

    Public DisplayOptions As ParamRatioAnalysis
    Private paramPL As ParamProfitLoss

    Private rsGroup As Recordset
    Private rsForex As Recordset

    ''' <summary>
    ''' Maps a group ID to a boxed Decimal total. Each GetGroupDetail rebuilds it from scratch, and
    ''' a group with no allocations has no entry.
    ''' </summary>
    Private dicGroupTotal As Hashtable
    Private dicStock As Hashtable
    Private iStartCol As Integer, iTotalCol As Integer, lStartrow As Integer, lAutoColGroup As Integer

    ''' <summary>
    ''' Set by GetGroupDetail. cAssets keeps the debit-positive sign, while cLiability and cSales
    ''' are negated so that credit balances read as positive figures.
    ''' </summary>
    Private cAssets As Decimal
    Private cLiability As Decimal, cWorkingCapital As Decimal, cSales As Decimal
    Private cForexGainLoss As Decimal
    Private cGross As Decimal
    Private cNett As Decimal
    Private cSalesBillsPending As Decimal
    Private cPurchaseBillsPending As Decimal
    Private cOpeningStock As Decimal
    Private cClosingStock As Decimal

#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ExGridInitialize(grd)
        grd.HelpSearchEnabled = False

        cSalesBillsPending = 0
        cPurchaseBillsPending = 0
        cOpeningStock = 0
        cClosingStock = 0
    End Sub
#End Region

#Region "Init & Custom Grid"

    Private Sub Customize()

    End Sub

    ''' <summary>
    ''' The principal groups and the principal ratios, under their headings.
    ''' </summary>
    Private Sub ShowGrid()
        ' GetGroupDetail has to come first, because the fill steps read dicGroupTotal and the
        ' totals it sets. The last row FillGroups writes tells FillRatios where to continue.
        GetGroupDetail()
        MakeColumns()
        Dim datarow As Integer = FillGroups()
        FillRatios(datarow)
    End Sub

    Private Sub MakeColumns()
        ' RowCount 0 drops the rows of a previous run, so the fill methods start from an empty
        ' grid and grow it row by row.
        grd.RowCount = 0
        grd.ColCount = 3
        grd.Alpha(0, 1) = "Particulars"
        grd.Alpha(0, 2) = "Value"
        grd.Alpha(0, 3) = "Explanation"
        grd.ColWidth(1) = 220
        grd.ColWidth(2) = 120
        grd.ColWidth(3) = 260
        ' Column 3 is hidden unless ShowExplanation is set; the default options built by SetParam
        ' set it.
        grd.Cols(3).Hidden = Not DisplayOptions.ShowExplanation
    End Sub

    Private Sub PutColorLine()
    End Sub

    ''' <summary>
    ''' Puts the principal groups' figures from datarow 1 on; returns the last row filled.
    ''' </summary>
    Private Function FillGroups() As Integer
        ' datarow starts at 0 and each fill call increments it before writing, so the heading
        ' lands in row 1 and the eleven entries in rows 2 to 12, and 12 is returned. The heading
        ' passes Nothing as its explanation and so shows no amount, while entries with "" still
        ' show theirs.
        Dim datarow As Integer = 0
        FillGroupData(Nothing, "Principal Groups", "", 0, datarow, Nothing)
        ' Bank OD and Sundry Creditors are negated so their credit balances show as positive. The
        ' turnover line divides sales by working capital: sales of 600 and working capital of 200
        ' give 3.
        For Each g As Object() In New Object() {
            New Object() {"Working Capital", cWorkingCapital, "Current Assets less Current Liabilities"},
            New Object() {"Cash-in-hand", Total(Group.ePositonIndex.Cashinhand), ""},
            New Object() {"Bank Accounts", Total(Group.ePositonIndex.BankSubs), ""},
            New Object() {"Bank OD A/c", -Total(Group.ePositonIndex.BankODAccount), ""},
            New Object() {"Sundry Debtors", Total(Group.ePositonIndex.SundryDebtors), "due as at the end date"},
            New Object() {"Sundry Creditors", -Total(Group.ePositonIndex.SundryCreditors), "due as at the end date"},
            New Object() {"Sales Accounts", cSales, ""},
            New Object() {"Purchase Accounts", Total(Group.ePositonIndex.PurchaseAccounts), ""},
            New Object() {"Stock-in-hand", Total(Group.ePositonIndex.StockInHand), ""},
            New Object() {"Nett Profit", cNett, ""},
            New Object() {"Wkg. Capital Turnover", IsNotZero(cWorkingCapital, cSales), "Sales Accounts / Working Capital"}}
            FillGroupData(Nothing, CStr(g(0)), "", CDec(g(1)), datarow, CStr(g(2)))
        Next
        Return datarow
    End Function

    ''' <summary>
    ''' Puts the principal ratios after datarow; returns the last row filled.
    ''' </summary>
    Private Function FillRatios(ByVal datarow As Integer) As Integer
        ' capital is the Capital Account's credit balance made positive, plus nett profit: a Total
        ' of -1000 and a cNett of 200 give 1200.
        Dim capital As Decimal = -Total(Group.ePositonIndex.CapitalAccount) + cNett
        ' Skipping one row leaves a blank line between the sections: after FillGroups' 12, the
        ' heading goes to row 14 and the eight ratios to rows 15 to 22.
        datarow += 1
        FillRatioData("Principal Ratios", "", 0, datarow, Nothing)
        ' IsNotZero takes the divisor first: current assets of 500 and current liabilities of 250
        ' give "2.00 :1". Any ratio whose divisor is zero shows 0.00.
        FillRatioData("Current Ratio", ":1", IsNotZero(cLiability, cAssets), datarow, "Current Assets : Current Liabilities")
        FillRatioData("Quick Ratio", ":1", IsNotZero(cLiability, cAssets - Total(Group.ePositonIndex.StockInHand)), datarow, "(Current Assets - Stock-in-hand) : Current Liabilities")
        FillRatioData("Debt/Equity Ratio", ":1", IsNotZero(capital, -Total(Group.ePositonIndex.LoansLiability)), datarow, "Loans (Liability) : (Capital Account + Nett Profit)")
        FillRatioData("Gross Profit %", "%", IsNotZero(cSales, cGross) * 100, datarow, "Gross Profit / Sales Accounts")
        FillRatioData("Nett Profit %", "%", IsNotZero(cSales, cNett) * 100, datarow, "Nett Profit / Sales Accounts")
        FillRatioData("Return on Investment %", "%", IsNotZero(capital, cNett) * 100, datarow, "Nett Profit / (Capital Account + Nett Profit)")
        FillRatioData("Return on Wkg. Capital %", "%", IsNotZero(cWorkingCapital, cNett) * 100, datarow, "Nett Profit / Working Capital")
        ' Both ends of the period count, hence EndDate - StartDate + 1 days. Example: debtors of
        ' 300, sales of 900 and a 90-day period give 300 / 900 × 90 = 30 days.
        FillRatioData("Recv. Turnover in days", "days", IsNotZero(cSales, Total(Group.ePositonIndex.SundryDebtors)) * CDec((DisplayOptions.EndDate - DisplayOptions.StartDate).TotalDays + 1), datarow, "Sundry Debtors / Sales Accounts * days of the period")
        Return datarow
    End Function

    ''' <summary>
    ''' A ratio's row: its name, its value rounded to two places with its unit (cCalAction: ":1", "%", "days"), its explanation.
    ''' </summary>
    Private Sub FillRatioData(ByVal svalue As String, ByVal cCalAction As String, ByVal cAmount As Decimal, ByRef datarow As Integer, ByVal sExtraData As String)
        ' RowCount only ever grows, so the row written here is always inside the grid. A blank
        ' unit, as for the heading, leaves the value cell empty. Math.Round on a Decimal rounds
        ' halves to even before formatting, so 2.345 gives "2.34" and 1.666 gives "1.67".
        datarow += 1
        If grd.RowCount < datarow Then grd.RowCount = datarow
        grd.Alpha(datarow, 1) = svalue
        If cCalAction <> "" Then grd.Alpha(datarow, 2) = Math.Round(cAmount, 2).ToString("0.00") & " " & cCalAction
        grd.Alpha(datarow, 3) = sExtraData
    End Sub

    ''' <summary>
    ''' A group's row: its name, its amount (none for a heading, whose sExtraData is Nothing), its explanation.
    ''' </summary>
    Private Sub FillGroupData(ByVal sNameStyle As GridExtensions.Formatting, ByVal svalue As String, ByVal sCalAction As String, ByVal cAmount As Decimal, ByRef datarow As Integer, ByVal sExtraData As String)
        datarow += 1
        If grd.RowCount < datarow Then grd.RowCount = datarow
        grd.Alpha(datarow, 1) = svalue
        If sExtraData IsNot Nothing Then grd.Float(datarow, 2) = Math.Round(cAmount, 2)
        grd.Alpha(datarow, 3) = sExtraData
    End Sub

    Private Function IsNotZero(ByVal cDivider As Decimal, ByVal cDivisible As Decimal) As Decimal

        ' Returns cDivisible / cDivider, so IsNotZero(4, 10) is 2.5; a zero divisor gives 0
        ' instead of a DivideByZeroException.
        If cDivider <> 0 Then
            Return cDivisible / cDivider
        Else
            Return 0
        End If

    End Function

    Private Sub GetTotalAmount()
    End Sub

    ''' <summary>
    ''' Each group's figure, with those of the groups under it (dicGroupTotal, by group ID: the balance
    ''' at the end date for assets and liabilities, the period's amount for incomes and expenses, debit
    ''' positive), and the totals the ratios take: current assets and liabilities, working capital,
    ''' sales, gross and nett profit.
    ''' </summary>
    Private Function GetGroupDetail() As ADODB.Recordset
        dicGroupTotal = New Hashtable
        Dim groups As DataTable = New DBMisc().GetDataTableSQL("SELECT GroupID, ParentID, Nature FROM [Group]")
        ' There is one row per ledger parent group, over vouchers that are neither cancelled nor
        ' optional. Closing sums every allocation dated up to EndDate, and Period sums only those
        ' dated from StartDate on. Each allocation adds its Amount when DeemedPositive is 1 and
        ' subtracts it otherwise.
        Dim dt As DataTable = New DBMisc().GetDataTableSQL(
            "SELECT l.ParentID, SUM(CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) AS Closing, " &
            "SUM(CASE WHEN v.VoucherDate >= @p0 THEN (CASE WHEN a.DeemedPositive = 1 THEN a.Amount ELSE -a.Amount END) ELSE 0 END) AS Period " &
            "FROM AccountingAllocationsWithOpening a INNER JOIN VouchersWithOpening v ON v.VouchersID = a.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID " &
            "WHERE v.IsCancelled = 0 AND v.IsOptional = 0 AND v.VoucherDate <= @p1 GROUP BY l.ParentID", DisplayOptions.StartDate, DisplayOptions.EndDate)
        For Each r As DataRow In dt.Rows
            ' Val turns a NULL ParentID, concatenated with "", into 0. A parent group that is not
            ' in the groups table yields Nothing, and its amounts are then skipped.
            Dim g As DataRow = groups.Select("GroupID = " & Val(r("ParentID") & "")).FirstOrDefault()
            ' The amount is added to the group and to each ancestor, up to one whose ParentID is
            ' 0. Each group on the way takes Period when its own Nature is 2 or 3, and Closing
            ' otherwise. Example: a ledger under group 7, whose parent is 3, whose parent is 0,
            ' adds to both 7 and 3.
            While g IsNot Nothing
                Dim income As Boolean = Not IsDBNull(g("Nature")) AndAlso (CInt(g("Nature")) = 2 OrElse CInt(g("Nature")) = 3)
                ' A Hashtable returns Nothing for an absent key, which If turns into 0 before the
                ' addition.
                dicGroupTotal(CInt(g("GroupID"))) = CDec(If(dicGroupTotal(CInt(g("GroupID"))), 0D)) + CDec(r(If(income, "Period", "Closing")))
                g = If(CInt(g("ParentID")) = 0, Nothing, groups.Select("GroupID = " & CInt(g("ParentID"))).FirstOrDefault())
            End While
        Next
        cAssets = Total(Group.ePositonIndex.CurrentAssets)
        cLiability = -Total(Group.ePositonIndex.CurrentLiabilities)
        cWorkingCapital = cAssets - cLiability
        cSales = -Total(Group.ePositonIndex.SalesAccounts)
        ' Totals are debit positive, so taking away an income's figure adds its credit. Example: a
        ' sales Total of -1000 (cSales 1000), direct incomes of -50, purchases of 600 and direct
        ' expenses of 100 give cGross = 1000 + 50 - 600 - 100 = 350. Indirect incomes of -20 and
        ' indirect expenses of 150 then give cNett = 350 + 20 - 150 = 220.
        cGross = cSales - Total(Group.ePositonIndex.DirectIncomes) - Total(Group.ePositonIndex.PurchaseAccounts) - Total(Group.ePositonIndex.DirectExpenses)
        cNett = cGross - Total(Group.ePositonIndex.IndirectIncomes) - Total(Group.ePositonIndex.IndirectExpenses)
        Return Nothing
    End Function

    ''' <summary>The group's figure (debit positive): its balance at the end date, or its amount over the period for an income or expense group.</summary>
    Private Function Total(ByVal positionIndex As Group.ePositonIndex) As Decimal
        ' CInt turns the enum member into the group ID used as the key; a group without an entry
        ' reads as 0.
        Return CDec(If(dicGroupTotal(CInt(positionIndex)), 0D))
    End Function

    Private Function GetPaymentPerformance() As Decimal
    End Function

    Private Function GetOutstandingAmount(ByVal iPositionIndex As Integer) As Decimal

    End Function


#End Region


#Region "Events"

    Private Sub frmRatioAnalysis_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        FormLoading = True

        EnableGridSorting(Me.grd)
        ExGridInitialize(grd)


        If Me.GrantWrite() = False Then
            Me.grd.Options.AllowInsertCols = False
            Me.grd.Options.AllowDeleteCols = False

            Me.grd.Options.RangeSelection = False

            Me.grd.Enabled = False
            lblMergeTitle.Visible = False

        End If
        FormLoading = False

    End Sub

    Private Sub frmRatioAnalysis_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize

    End Sub


    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If GetActiveGridControl(Me) Is Nothing Then Exit Sub

        ' Enter drills down only from column 2 on.
        If DrilldownEnable And GetActiveGridControl(Me).Item.CurrentCell.ColIndex > 1 Then
            If e.KeyValue = System.Windows.Forms.Keys.Enter OrElse e.KeyValue = System.Windows.Forms.Keys.Return Then
                DrillDown(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, GetActiveGridControl(Me).Item.CurrentCell.ColIndex)
            End If
        End If
    End Sub

    Private Sub DrillDown(ByVal rowIndex As Integer, ByVal colIndex As Integer)
        ' Rows before lStartrow are ignored. The group ID is parsed from the Tag of column 1 when
        ' CellContainsName holds for that cell; without a Tag it stays 0. Only IDs below -2 reach
        ' the base DrillDown.
        If GetActiveGridControl(Me).Item.CurrentCell.RowIndex >= lStartrow Then

            Dim lBSID As Integer
            Dim GLID As Integer
            Dim str As String = GetActiveGridControl(Me).Item.CurrentCell.Text
            Dim lColumn As Integer = GetActiveGridControl(Me).Item.Cols.Current
            If CellContainsName(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 1) Then

                Dim iGroupID As Integer
                If Not GetActiveGridControl(Me).Item(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 1).Tag Is Nothing Then
                    iGroupID = Int32.Parse(GetActiveGridControl(Me).Item(GetActiveGridControl(Me).Item.CurrentCell.RowIndex, 1).Tag)
                End If
                If iGroupID < -2 Then
                    MyBase.DrillDown(iGroupID, GetActiveGridControl(Me).Item.CurrentCell.ColIndex)
                End If
            End If
        End If
    End Sub

    Private Sub grd_CellDoubleClick(ByVal sender As Object, ByVal e As Syncfusion.Windows.Forms.Grid.GridCellClickEventArgs)
        ' A double click is cancelled unless CellContainsName holds for column 1 or column 0 of
        ' that row.
        If Not CellContainsName(e.RowIndex, 1) AndAlso Not CellContainsName(e.RowIndex, 0) Then
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Ireportform"
    ' Refreshing the Report here
    Public Sub RefreshReport(ByVal sender As Object) Implements IReportForm.RefreshReport
        ' Clear the Report & Fill it Again 

        UpdateReport()

    End Sub

#End Region

    Private Sub ShowCustomize(ByVal eTab As eTabIndex, Optional ByVal iUserTabIndex As Integer = 0, Optional ByRef selectControl As Object = Nothing) Implements ICustomizable.ShowCustomize
        MyBase.ShowCustomize_Base(eTab, iUserTabIndex, DisplayOptions, selectControl)

        RefreshMan = True
    End Sub

#Region " IWindowID Interface "

    Public Function GetWindowID() As String Implements IWindowID.GetWindowID
        Return Nothing
    End Function

    Public Sub SetParam(Optional ByVal fileName As String = "") Implements IReportForm.SetParam
        ' The defaults run from 1 January of the current year through today, with the explanation
        ' column shown.
        SetParam(New ParamRatioAnalysis With {.StartDate = New Date(Today.Year, 1, 1), .EndDate = Today, .ShowExplanation = True})
    End Sub

    Public Sub SetParam(ByVal Options As Object) Implements IReportForm.SetParam
        DisplayOptions = CType(Options, ParamRatioAnalysis)
        MyBase.Options = Options
    End Sub

#End Region

#Region "Report interface Methods"

    Public Sub ResizeToFit()
        MyBase.grd_LeftColChanged(Me, New Syncfusion.Windows.Forms.Grid.GridRowColIndexChangedEventArgs)
    End Sub


    Public Sub UpdateReport() Implements IReportForm.UpdateReport
        ' The caption is set after the grid is filled, and GetReportTitle returns it, so the title
        ' reads "Ratio Analysis" only once UpdateReport has run.
        ShowGrid()
        Text = "Ratio Analysis"
    End Sub


    Public Function GetReportTitle() As String
        Return Me.Text
    End Function

    Public Function GetDateRange() As String

        Return MyBase.GetDateRangeString(grd, rsGroup)

    End Function

    Public Function GetGridMergeOrder() As Boolean()
        Return MyBase.GetMergeOrder()
    End Function


    Public Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return MyBase.GetMultiGridControl()
    End Function


#End Region

    Private Sub frmRatioAnalysis_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub

    Private Sub grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
End Class

#Region "ParamRatioAnalysis"

''' <summary>
''' Options for the ratio report. MakeColumns reads ShowExplanation, the dates come from
''' ReportOptionsBase, and each property just stores and returns its backing field.
''' </summary>
<Serializable()> _
Public Class ParamRatioAnalysis
    Inherits ReportOptionsBase
    Implements IParamRatioAnalysis

#Region "Constructor"
    Public Sub New()
        MyBase.New()
    End Sub
#End Region

    Private mShowVertical As Boolean
    Private mShowExplanation As Boolean


    Public Property ShowVertical() As Boolean Implements IParamRatioAnalysis.ShowVertical
        Get
            Return mShowVertical
        End Get
        Set(ByVal Value As Boolean)
            mShowVertical = Value
        End Set
    End Property

    Public Property ShowExplanation() As Boolean Implements IParamRatioAnalysis.ShowExplanation
        Get
            Return mShowExplanation
        End Get
        Set(ByVal Value As Boolean)
            mShowExplanation = Value
        End Set
    End Property


    Public Overrides Sub Reset()
        MyBase.Reset()
    End Sub

End Class
#End Region
