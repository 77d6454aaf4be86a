' Shows one payroll report in a DevExpress grid, bound to the report's data source and then
' formatted by the report's name. The constructor takes the report and gets its options from the
' report's context; every later step reads those two fields. On load, the form copies the period
' into the date boxes, lists the report's views, binds the data and reads the period's finalised
' flag from the database. F5 writes the dates back to the options, rebinds and reformats. A
' double-click opens a drill-down chosen by report name, which for loans builds a smaller DataSet
' for a detail form.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Controls
Imports Common.Payroll.Forms

<ColorSchemeAttribute(905)> Friend Class BaseGridReports
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Fields"
    Private CurrentReport As IReport
    Private DisplayOptions As IReportOptions
    Private IsCollapsedAll As Boolean
#End Region
    Sub New(ByVal report As IReport)
        MyBase.New()

        InitializeComponent()
        Me.CurrentReport = report
        ' GetService returns Object and is assigned without a cast, so the report's context must
        ' supply an IReportOptions. If it does not, the caption line below fails on a null
        ' reference.
        DisplayOptions = report.Context.GetService(GetType(IReportOptions))
        Me.Text = DisplayOptions.ReportCaption
        lblTitle.Text = DisplayOptions.ReportCaption
    End Sub
#Region "Controls"
    Private Sub BaseGridReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing the source and the columns first means the binding below starts from an empty
        ' column set.
        grd.DataSource = Nothing
        GridView1.Columns.Clear()
        ' The period shown is the report's; its views are the layouts offered.
        dtEditStartDate.Value = DisplayOptions.StartDate
        dtEditEndDate.Value = DisplayOptions.EndDate
        ' Views are optional, so a report that returns no list simply adds no items. The
        ' empty-list case is handled after binding.
        If CurrentReport.GetViewsList() IsNot Nothing Then
            For Each view As Object In CurrentReport.GetViewsList()
                cmbViews.Items.Add(view)
            Next
        End If
        grd.DataSource = CurrentReport.DataSource

        ' This runs after binding because it reads GridView1.RowCount. It returns at once when no
        ' views were listed.
        RefreshFinalizePaySlip()
        ' With no views the grid is unbound again and FormatGrid is skipped, so the form opens
        ' with an empty grid.
        If cmbViews.Items.Count = 0 Then
            grd.DataSource = Nothing
            Exit Sub
        End If

        FormatGrid()
    End Sub
    ''' <summary>
    ''' Choosing another view rebinds and reformats the grid. The expat customisation runs whenever
    ''' the finalised box is ticked, whatever the report's name.
    ''' </summary>
    Private Sub cmbViews_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateDataSource()
        FormatGrid()
        If CurrentReport.Name = "Pay Sheet" Then
            CustomizePaySheet()
        End If
        If chkFinalised.Checked = True Then
            CustomizeExpat()
        End If

    End Sub

    ''' <summary>
    ''' Report names are matched as exact strings. Any other report ignores the double-click.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick

        Select Case CurrentReport.Name
            Case "Finalized Pay Slip"
                DrillDownPaySlip()
            Case "Gratuity Summary"
                DrillDownGratuityDetails()
            Case "Loan Repayment Statement"
                DrillDownLoanRepaymentDetails()

        End Select
    End Sub
    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.F5
                ' RefreshReport ignores its sender, so the grid and the form trigger the same
                ' refresh.
                RefreshReport(sender)


        End Select
    End Sub
#End Region


#Region "Actions"
    Private Sub BarCustomize_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' These options stay enabled after the customisation window closes, so moving, resizing,
        ' filtering and grouping remain available.
        GridView1.OptionsCustomization.AllowColumnMoving = True
        GridView1.OptionsCustomization.AllowColumnResizing = True
        GridView1.OptionsCustomization.AllowFilter = True
        GridView1.OptionsCustomization.AllowGroup = True
        GridView1.ShowCustomization()

    End Sub

    Private Sub BarExport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ExportData()
    End Sub

    Private Sub BarClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ' Uses the form's default instance, shown modally with this form as owner.
        FinalisePayrollSettings.ShowDialog(Me)
    End Sub
    Private Sub barDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barDelete.ItemClick


    End Sub

    Private Sub barDeleteAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barDeleteAll.ItemClick


    End Sub

    Private Sub barPost_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barPost.ItemClick

    End Sub

    Private Sub barPostAll_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles barPostAll.ItemClick

    End Sub
    Private Sub RefreshFinalizePaySlip()
        If cmbViews.Items.Count = 0 Then Exit Sub
        ' A period id of 0 means no current period. The checkbox is then left as it was.
        Dim PeriodID As Integer = CurrentPeriod.CurrentPeriodId()
        Dim IsFinalized As Boolean
        If PeriodID = 0 Then Exit Sub
        Dim Command As New System.Data.SqlClient.SqlCommand(
            "select finalised from tbl_payroll_payrollPeriod where periodId = @PeriodID", New System.Data.SqlClient.SqlConnection(BELMEVEL.Constants.strConn))
        Command.Parameters.AddWithValue("@PeriodID", PeriodID)

        Command.Connection.Open()
        ' ExecuteScalar returns Object, which is converted to Boolean. If no row matches, the
        ' result is Nothing, which converts to False.
        IsFinalized = Command.ExecuteScalar
        Command.Connection.Close()
        If IsFinalized = True Then
            chkFinalised.Checked = True
            Exit Sub
        End If
        chkFinalised.Checked = False
        If GridView1.RowCount = 0 Then
            Exit Sub
        End If

        If cmbViews.Items.Count = 0 Then
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Runs before the focused child control sees the key, so F5 refreshes whatever control has
    ''' focus. The key then goes on to the base, which handles the form's shortcuts.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey( _
    ByRef msg As System.Windows.Forms.Message, _
    ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' keyData includes modifier keys, so Ctrl+F5 (Keys.F5 Or Keys.Control) does not match this
        ' case.
        Select Case keyData

            Case Keys.F5
                RefreshReport(Me)


        End Select
        ' The key is always passed on, even after a refresh, and the base result decides whether
        ' it counts as handled.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub UpdateDataSource()
        Dim IsCollapsedAll As Boolean = False
        ' Setting the source to Nothing first makes the grid rebind even when DataSource returns
        ' the same object as before.
        grd.DataSource = Nothing
        grd.DataSource = CurrentReport.DataSource
        CommonFunctions.IsVirtualDataSource(grd)
        ' For this report the view focuses the "Overtime Type" column and collapses every master
        ' row's details.
        If CurrentReport.Name = "Payroll Calculation Report" Then

            GridView1.FocusedColumn = Me.GridView1.Columns("Overtime Type")
            IsCollapsedAll = True

        End If
        If IsCollapsedAll = True Then
            Me.GridView1.CollapseAllDetails()
        End If

    End Sub
    ''' <summary>Shows the report again for the period in the date boxes.</summary>
    Private Sub RefreshReport(ByVal sender As Object)
        ' The dates are written into the options object shared with the report before DataSource
        ' is read again.
        DisplayOptions.StartDate = dtEditStartDate.Value
        DisplayOptions.EndDate = dtEditEndDate.Value
        UpdateDataSource()
        FormatGrid()
    End Sub
#End Region

#Region "Drill down"
    Private Sub DrillDownGratuityDetails()

    End Sub
    ''' <summary>Opens the repayment schedule of the loan in the focused row (the report's table 1, by EmployeeLoanID).</summary>
    Private Sub DrillDownLoanRepaymentDetails()
        ' When no data row is focused, for example on a group row, GetDataRow returns Nothing and
        ' no form opens.
        Dim loan As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        If loan Is Nothing Then Return
        ' Expects the grid to be bound to a DataSet whose table 0 holds loans and table 1 their
        ' installments.
        Dim report As DataSet = CType(grd.DataSource, DataSet)
        ' Clone copies only the schema, so ImportRow keeps the same columns. The new set then
        ' holds one loan and its installments.
        Dim details As DataSet = report.Clone()
        details.Tables(0).ImportRow(loan)
        ' For example, a loan with EmployeeLoanID 7 gives the filter "EmployeeLoanID = 7", which
        ' copies only that loan's installment rows.
        For Each installment As DataRow In report.Tables(1).Select("EmployeeLoanID = " & CInt(loan("EmployeeLoanID")))
            details.Tables(1).ImportRow(installment)
        Next
        ' The detail form's title reads "Employee - Loan", taken from the focused row. It gets the
        ' same MDI parent, so it opens beside this form.
        Dim f As New frmEmployeeLoanDetails(CInt(loan("EmployeeLoanID")), details, CStr(loan("Employee")) & " - " & CStr(loan("Loan")))
        f.MdiParent = Me.MdiParent
        f.Show()
    End Sub
    Private Sub DrillDownPaySlip()
    End Sub
#End Region
#Region "Export"

    Private Sub ExportData()

    End Sub
#End Region

#Region "Print Options"

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs)

    End Sub

#End Region

#Region "Format"
    ''' <summary>
    ''' Each name is tested separately, and at most one test can match. A report named none of these
    ''' keeps its generated columns unformatted.
    ''' </summary>
    Private Sub FormatGrid()
        If CurrentReport.Name = "Employee Remarks" Then
            FormatEmployeeRemarks()
        End If
        If CurrentReport.Name = "Gratuity Summary" Then
            FormatGratuitySummary()
        End If
        If CurrentReport.Name = "Loan Repayment Statement" Then
            FormatLoanRepaymentStatement()
        End If

        If Me.CurrentReport.Name = "Pay Sheet" Then
            FormatPaySheet()
        End If

        If Me.CurrentReport.Name = "Allowance and Deduction Report" Then
            FormatAllowanceAndDeductionReport()
        End If
        If Me.CurrentReport.Name = "Attendance Statement" Then
            FormatAttendanceStatement()
        End If
        If Me.CurrentReport.Name = "Expat Report" Then
            FormatExpatReports()
        End If
        If Me.CurrentReport.Name = "Finalized Pay Slip" Then
            FormatFinalizedPaySlip()
        End If
        If Me.CurrentReport.Name = "Deduction Statements" Then
            FormatDeductionStatementsReport()
        End If
    End Sub

    Private Sub FormatEmployeeRemarks()

        ' The bound data must include a "Rank" column. Otherwise this lookup returns Nothing and
        ' the next line throws.
        Dim ColRank As DevExpress.XtraGrid.Columns.GridColumn = GridView1.Columns("Rank")
        ColRank.Width = 120.0
        ColRank.UnboundType = DevExpress.Data.UnboundColumnType.String
        ColRank.OptionsColumn.AllowEdit = False
        DisplayOptions.SetDisplayFormat(ColRank, "C", "")

    End Sub

    Private Sub FormatGratuitySummary()

    End Sub

    Private Sub FormatLoanRepaymentStatement()


    End Sub
    Private Sub FormatPaySheet()

    End Sub
    Private Sub FormatAllowanceAndDeductionReport()

    End Sub

    Private Sub FormatAttendanceStatement()

    End Sub


    Private Sub FormatExpatReports()

    End Sub

    Private Sub FormatFinalizedPaySlip()

    End Sub

    Private Sub FormatDeductionStatementsReport()

    End Sub
#End Region
#Region "Customization"
    Private Sub CustomizeExpat()


    End Sub
    Private Sub CustomizeGratuitySummary()
    End Sub
    Private Sub CustomizePaySheet()
        If grd.DataSource Is Nothing Then Exit Sub
    End Sub
    Private Sub CustomizeDeductionStatements()

    End Sub
    Private Sub Customize()
        If CurrentReport.Name = "Expat Report" Then
            CustomizeExpat()
        End If
        If CurrentReport.Name = "Gratuity Summary" Then
            CustomizeGratuitySummary()
        End If
        If CurrentReport.Name = "Deduction Statements" Then
            CustomizeDeductionStatements()
        End If
    End Sub
#End Region

    Private Sub chkFinalized_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
