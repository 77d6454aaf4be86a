' A DevExpress form that lists payroll master data in one grid and switches the list from nav-bar
' links. Each link handler asks the PayrollFactory singleton for the IReport that matches a
' MasterEnum value. It stores that report in rptMaster, binds the result of its GetReport call to
' grd, and copies the clicked link's caption into lblTitle. Loading the form binds the employee
' list before any link is clicked. Double-clicking a row of a list that carries an EmpID column
' opens that employee's class details as a sibling window under the same MDI parent.
<ColorScheme(CType(905, ENUM_COLORSCHEME))> _
Partial Friend Class BaseMasterReports
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Holds whichever report was fetched last. Every nav handler, the load routine and DrillDown
    ''' overwrite it, but the grid is bound to the data returned by GetReport, not to this field.
    ''' </summary>
    Private rptMaster As IReport
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#Region "EVENTS"
    ''' <summary>
    ''' The data is always the employee report, but the title is read from whatever link the nav bar
    ''' has selected at load time. This expects a selected link to exist, because the Caption call
    ''' has no guard for Nothing.
    ''' </summary>
    Private Sub BaseMasterReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        UpdateDataSource()
        lblTitle.Text = Me.NavBarControl1.SelectedLink.Caption
    End Sub
    ''' <summary>
    ''' Enter moves focus to the nav bar and is still handed to the base class, so the key is not
    ''' swallowed. The base class's return value decides whether the key counts as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Enter Then
            Me.NavBarControl1.Focus()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
#End Region
#Region "flow"
    ''' <summary>
    ''' The employee report is the same one the employee links and DrillDown request.
    ''' </summary>
    Private Sub UpdateDataSource()
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Employee)
        grd.DataSource = rptMaster.GetReport()
    End Sub
    ''' <summary>On an employee list, opens the focused employee's class history.</summary>
    Private Sub DrillDown()
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Employee)
        ' GetDataRow returns Nothing when the focused handle is not a data row, such as a group
        ' row or an empty grid.
        Dim employee As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        ' This guard makes a double-click do nothing on any list whose table has no EmpID column,
        ' so only employee-based lists drill down.
        If employee Is Nothing OrElse Not employee.Table.Columns.Contains("EmpID") Then Return
        ' This also reads an Employee column for the caption. A DBNull in either field makes CInt
        ' or CStr throw rather than return.
        Dim f As New frmEmployeeClassDetails(CInt(employee("EmpID")), CStr(employee("Employee")))
        ' The new window borrows this form's MDI parent so it opens beside this one. If this form
        ' has no parent, the new window opens as a standalone form.
        f.MdiParent = Me.MdiParent
        f.Show()
    End Sub
    Private Sub ShowExtraInformation()

    End Sub

#End Region
#Region "Sort Order"
    Private Sub NavAttendance_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavAttendance.LinkClicked
        ' Each link repeats the same three steps: fetch a fresh report, rebind the grid from a new
        ' GetReport call, and retitle from the link's own caption. The grid is therefore
        ' re-queried on every click rather than cached.
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.AttendanceTypes)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavAttendance.Caption
    End Sub

    Private Sub NavCategory_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavCategory.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Category)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavCategory.Caption
    End Sub

    Private Sub NavDepartment_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDepartment.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Department)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavDepartment.Caption
    End Sub

    Private Sub NavDesignation_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDesignation.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Designation)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavDesignation.Caption
    End Sub

    Private Sub NavLeave_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLeave.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.LeaveTypes)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavLeave.Caption
    End Sub

    Private Sub NavLoan_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLoan.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.LoanTypes)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavLoan.Caption
    End Sub

    Private Sub NavLocation_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLocation.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Location)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavLocation.Caption
    End Sub

    Private Sub NavHoliday_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavHoliday.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.HolidayTypes)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavHoliday.Caption
    End Sub

    Private Sub NavWeeklyOff_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavWeeklyOff.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.WeeklyOff)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavWeeklyOff.Caption
    End Sub

    Private Sub NavGrade_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGrade.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Grade)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavGrade.Caption
    End Sub
    Private Sub NavAllowance_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavAllowance.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.AllowanceType)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavAllowance.Caption
    End Sub
    Private Sub NavDeductions_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavDeductions.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.DeductionsType)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavDeductions.Caption
    End Sub
    ''' <summary>
    ''' The employee links ask for the employee report, the same report the window loads when it opens.
    ''' </summary>
    Private Sub NavEmployee_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavEmployee.LinkClicked
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Employee)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavEmployee.Caption
    End Sub

    Private Sub NavEmpClass_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavEmpClass.LinkClicked
        ' This link shows the same employee data as NavEmployee under a different title. That
        ' means double-clicking a row here also opens the employee class details.
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Employee)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = NavEmpClass.Caption
    End Sub

    ''' <summary>
    ''' This handler carries no Handles clause. Its title comes from the NavGroupEmployeeDetails
    ''' group caption rather than from a link caption.
    ''' </summary>
    Private Sub NavEmpLoan_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        rptMaster = PayrollFactory.Instance.GetReport(MasterEnum.Employee)
        grd.DataSource = rptMaster.GetReport()
        lblTitle.Text = Me.NavGroupEmployeeDetails.Caption
    End Sub
#End Region


    ''' <summary>
    ''' A double-click always goes through DrillDown, which itself decides from the focused row's
    ''' columns whether anything opens.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        DrillDown()
    End Sub

    Private Sub grd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.Click
        ShowExtraInformation()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyUp
        ShowExtraInformation()
    End Sub

    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        If e.KeyCode = Keys.Down Then

        ElseIf e.KeyCode = Keys.Up Then

        End If
    End Sub

    ''' <summary>
    ''' Closing only closes this form. Detail windows opened by DrillDown belong to the MDI parent
    ''' and stay open.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
