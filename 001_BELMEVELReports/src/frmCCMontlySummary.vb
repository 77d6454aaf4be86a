''' <summary>
''' The cost centre monthly summary window (window WID.Reports.CostCentres.MonthlyCostCentre,
''' options dialog DlgCRCCMontlySummary), on the ledger monthly summary's pattern: what was
''' allocated to the cost centre its options name (all when none), month by month over the period
''' (debits, credits, the nett of the month), and the totals below.
''' </summary>
Public Class frmCCMontlySummary
    Inherits BaseReports
    Implements BELMEVEL.IWindowID

    ''' <summary>
    ''' Set only by SetParam(Options), which the parameterless SetParam also reaches; UpdateReport
    ''' and GetReportTitle both read it, so SetParam must run before either.
    ''' </summary>
    Public DisplayOptions As ParamCCMonthly
    Public WithEvents grd As New GridExtensions.MyGridControl With {.Dock = DockStyle.Fill}
    Friend WithEvents grdGT As New GridExtensions.MyGridControl With {.Dock = DockStyle.Bottom, .Height = 40}

    Public Sub New()
        Controls.Add(grd)
        Controls.Add(grdGT)
        ClientSize = New Size(640, 480)
        Text = "Cost Centre Monthly Summary"
    End Sub

    Public Function GetWindowID() As String Implements BELMEVEL.IWindowID.GetWindowID
        Return WID.Reports.CostCentres.MonthlyCostCentre
    End Function

    Public Overrides Sub SetParam(Optional ByVal fileName As String = "")
        ' The defaults run from 1 January of the current year to today, and an empty CostCentre
        ' makes UpdateReport keep every cost centre's lines.
        SetParam(New ParamCCMonthly With {.CostCentre = "", .Period = ENUM_PERIOD.Monthly, .StartDate = New Date(Today.Year, 1, 1), .EndDate = Today})
    End Sub

    Public Overrides Sub SetParam(ByVal Options As Object)
        MyBase.SetParam(Options)
        DisplayOptions = CType(Options, ParamCCMonthly)
    End Sub

    Public Overrides Sub UpdateReport()
        ' ToArray runs the filter once, and the same array feeds both the month loop and the grand
        ' totals; an empty or Nothing CostCentre keeps every row.
        Dim lines As DataRow() = New DALCostCentre().GetAllocations(DisplayOptions.StartDate, DisplayOptions.EndDate).Select().
            Where(Function(r) String.IsNullOrEmpty(DisplayOptions.CostCentre) OrElse r("CostCentre").ToString() = DisplayOptions.CostCentre).ToArray()
        ' The grid is emptied first because each month row is added by growing RowCount, with row
        ' 0 holding the captions.
        grd.RowCount = 0
        grd.ColCount = 4
        grd.Alpha(0, 1) = "Particulars" : grd.Alpha(0, 2) = "Debit" : grd.Alpha(0, 3) = "Credit" : grd.Alpha(0, 4) = "Nett"
        grd.ColWidth(1) = 160
        ' The loop starts on the first of the start month, so a start of 15 March and an end of 10
        ' May gives rows for March, April and May.
        Dim month As New Date(DisplayOptions.StartDate.Year, DisplayOptions.StartDate.Month, 1)
        While month <= DisplayOptions.EndDate
            ' The per-pass copy gives the filter lambda a value that the later reassignment of
            ' month cannot change.
            Dim m As Date = month
            Dim inMonth As DataRow() = lines.Where(Function(r) CDate(r("VoucherDate")).Year = m.Year AndAlso CDate(r("VoucherDate")).Month = m.Month).ToArray()
            grd.RowCount += 1
            grd.Alpha(grd.RowCount, 1) = month.ToString("MMMM yyyy")
            grd.Float(grd.RowCount, 2) = inMonth.Sum(Function(r) CDec(r("Debit")))
            grd.Float(grd.RowCount, 3) = inMonth.Sum(Function(r) CDec(r("Credit")))
            ' Nett is debits minus credits, so a month with 500 debit and 200 credit shows 300,
            ' and a credit-heavy month shows a negative figure.
            grd.Float(grd.RowCount, 4) = inMonth.Sum(Function(r) CDec(r("Debit")) - CDec(r("Credit")))
            month = month.AddMonths(1)
        End While
        grdGT.ColCount = 4
        grdGT.RowCount = 1
        grdGT.Alpha(0, 1) = "Grand Total"
        ' The totals are summed from the filtered lines themselves, not by adding up the grid's
        ' month rows.
        grdGT.Float(0, 2) = lines.Sum(Function(r) CDec(r("Debit")))
        grdGT.Float(0, 3) = lines.Sum(Function(r) CDec(r("Credit")))
        grdGT.Float(0, 4) = lines.Sum(Function(r) CDec(r("Debit")) - CDec(r("Credit")))
        Text = GetReportTitle()
    End Sub

    Public Overrides Function GetReportTitle() As String
        Return "Cost Centre Monthly Summary" & If(String.IsNullOrEmpty(DisplayOptions.CostCentre), "", ": " & DisplayOptions.CostCentre)
    End Function

    Public Overrides Function GetGrids() As Syncfusion.Windows.Forms.Grid.GridControl()
        Return New Syncfusion.Windows.Forms.Grid.GridControl() {grd, grdGT}
    End Function
End Class
