<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseMasterReports
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.lblTitle = New System.Windows.Forms.Label
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl
        Me.NavGroupMaster = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavAttendance = New DevExpress.XtraNavBar.NavBarItem
        Me.NavCategory = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDepartment = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDesignation = New DevExpress.XtraNavBar.NavBarItem
        Me.NavLeave = New DevExpress.XtraNavBar.NavBarItem
        Me.NavLoan = New DevExpress.XtraNavBar.NavBarItem
        Me.NavHoliday = New DevExpress.XtraNavBar.NavBarItem
        Me.NavLocation = New DevExpress.XtraNavBar.NavBarItem
        Me.NavWeeklyOff = New DevExpress.XtraNavBar.NavBarItem
        Me.Masters = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavGroupEmployeeDetails = New DevExpress.XtraNavBar.NavBarGroup
        Me.NavEmployee = New DevExpress.XtraNavBar.NavBarItem
        Me.NavEmpClass = New DevExpress.XtraNavBar.NavBarItem
        Me.NavEmpLoan = New DevExpress.XtraNavBar.NavBarItem
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.SplitterControl2 = New DevExpress.XtraEditors.SplitterControl
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.wbExtraInfo = New ObjectExtraInformation
        Me.lnkLblName = New System.Windows.Forms.LinkLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnClose = New DORLEVIA.ToolbarButtonXP
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.NavGrade = New DevExpress.XtraNavBar.NavBarItem
        Me.NavAllowance = New DevExpress.XtraNavBar.NavBarItem
        Me.NavDeductions = New DevExpress.XtraNavBar.NavBarItem
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(2, 78)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(648, 316)
        Me.grd.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.lblTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(648, 24)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Label5"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavGroupMaster
        Me.NavBarControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavGroupMaster, Me.Masters, Me.NavGroupEmployeeDetails})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavAttendance, Me.NavCategory, Me.NavDepartment, Me.NavDesignation, Me.NavLeave, Me.NavLoan, Me.NavHoliday, Me.NavWeeklyOff, Me.NavGrade, Me.NavAllowance, Me.NavDeductions, Me.NavEmployee, Me.NavEmpClass, Me.NavEmpLoan, Me.NavLocation})
        Me.NavBarControl1.Location = New System.Drawing.Point(2, 131)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.OptionsNavPane.ExpandedWidth = 158
        Me.NavBarControl1.Size = New System.Drawing.Size(158, 250)
        Me.NavBarControl1.TabIndex = 12
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavGroupMaster
        '
        Me.NavGroupMaster.Caption = "Payroll Setup"
        Me.NavGroupMaster.Expanded = True
        Me.NavGroupMaster.GroupClientHeight = 153
        Me.NavGroupMaster.ItemLinks.Add(Me.NavAttendance)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavCategory)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavDepartment)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavDesignation)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavLeave)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavLoan)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavHoliday)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavWeeklyOff)
        Me.NavGroupMaster.ItemLinks.Add(Me.NavLocation)
        Me.NavGroupMaster.Name = "NavGroupMaster"
        Me.NavGroupMaster.SmallImageIndex = 6
        '
        'NavAttendance
        '
        Me.NavAttendance.Caption = "Attendance Types"
        Me.NavAttendance.Name = "NavAttendance"
        Me.NavAttendance.SmallImageIndex = 1
        '
        'NavCategory
        '
        Me.NavCategory.Caption = "Categories"
        Me.NavCategory.Name = "NavCategory"
        Me.NavCategory.SmallImageIndex = 0
        '
        'NavDepartment
        '
        Me.NavDepartment.Caption = "Departments"
        Me.NavDepartment.Name = "NavDepartment"
        '
        'NavDesignation
        '
        Me.NavDesignation.Caption = "Designations"
        Me.NavDesignation.Name = "NavDesignation"
        Me.NavDesignation.SmallImageIndex = 3
        '
        'NavLeave
        '
        Me.NavLeave.Caption = "Leave Types"
        Me.NavLeave.Name = "NavLeave"
        Me.NavLeave.SmallImageIndex = 2
        '
        'NavLoan
        '
        Me.NavLoan.Caption = "Loan Types"
        Me.NavLoan.Name = "NavLoan"
        Me.NavLoan.SmallImageIndex = 10
        '
        'NavHoliday
        '
        Me.NavHoliday.Caption = "Holiday Types"
        Me.NavHoliday.Name = "NavHoliday"
        Me.NavHoliday.SmallImageIndex = 28
        '
        'NavLocation
        '
        Me.NavLocation.Caption = "Locations"
        Me.NavLocation.Name = "NavLocation"
        '
        'NavWeeklyOff
        '
        Me.NavWeeklyOff.Caption = "Weekly Offs"
        Me.NavWeeklyOff.Name = "NavWeeklyOff"
        Me.NavWeeklyOff.SmallImageIndex = 4
        '
        'Masters
        '
        Me.Masters.Caption = "Masters"
        Me.Masters.Expanded = True
        Me.Masters.ItemLinks.Add(Me.NavGrade)
        Me.Masters.ItemLinks.Add(Me.NavAllowance)
        Me.Masters.ItemLinks.Add(Me.NavDeductions)
        Me.Masters.Name = "Masters"
        Me.Masters.SmallImageIndex = 6
        '
        'NavGroupEmployeeDetails
        '
        Me.NavGroupEmployeeDetails.Caption = "Employee Details"
        Me.NavGroupEmployeeDetails.Expanded = True
        Me.NavGroupEmployeeDetails.GroupClientHeight = 81
        Me.NavGroupEmployeeDetails.ItemLinks.Add(Me.NavEmployee)
        Me.NavGroupEmployeeDetails.ItemLinks.Add(Me.NavEmpClass)
        Me.NavBarControl1.SelectedLink = Me.NavGroupEmployeeDetails.ItemLinks(0)
        Me.NavGroupEmployeeDetails.Name = "NavGroupEmployeeDetails"
        Me.NavGroupEmployeeDetails.SmallImageIndex = 6
        '
        'NavEmployee
        '
        Me.NavEmployee.Caption = "Employees"
        Me.NavEmployee.Name = "NavEmployee"
        Me.NavEmployee.SmallImageIndex = 5
        '
        'NavEmpClass
        '
        Me.NavEmpClass.Caption = "Employee Classes"
        Me.NavEmpClass.Name = "NavEmpClass"
        Me.NavEmpClass.SmallImageIndex = 8
        '
        'NavEmpLoan
        '
        Me.NavEmpLoan.Caption = "Employee Loans"
        Me.NavEmpLoan.Name = "NavEmpLoan"
        Me.NavEmpLoan.SmallImageIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(160, 131)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 250)
        Me.Panel2.TabIndex = 14
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Location = New System.Drawing.Point(160, 102)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(6, 29)
        Me.SplitterControl1.SplitGroupPanel = Me.RibbonControl1
        Me.SplitterControl1.TabIndex = 16
        Me.SplitterControl1.TabStop = False
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem})
        Me.RibbonControl1.Location = New System.Drawing.Point(2, 26)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.MacOffice
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Hide
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(648, 76)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem9, True)
        Me.RibbonControl1.Toolbar.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonControl1.VisibleButtons = CType(((((((((((DevExpress.XtraBars.Ribbon.RibbonControlButtons.FullScreen Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Minimize) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Maximize) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Restore) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Close) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Help) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.NavigationBack) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.NavigationForward) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.ApplicationMenu) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Help) _
                    Or DevExpress.XtraBars.Ribbon.RibbonControlButtons.Customize), DevExpress.XtraBars.Ribbon.RibbonControlButtons)
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup5})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Start"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(2, 381)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(648, 0)
        Me.Panel3.TabIndex = 18
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'SplitterControl2
        '
        Me.SplitterControl2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SplitterControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitterControl2.Name = "SplitterControl2"
        Me.SplitterControl2.Size = New System.Drawing.Size(0, 0)
        Me.SplitterControl2.TabIndex = 0
        Me.SplitterControl2.TabStop = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Add"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.add_32x32
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Edit"
        Me.BarButtonItem2.Id = 2
        Me.BarButtonItem2.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.edit_32x32
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Delete"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.delete_32x32
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Calendar View"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.schedule_showmonth_32x32
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Print"
        Me.BarButtonItem5.Id = 5
        Me.BarButtonItem5.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.print_32x32
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Print Preview"
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.printpreview_32x32
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Refresh"
        Me.BarButtonItem7.Id = 7
        Me.BarButtonItem7.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.refresh_32x32
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.BarButtonItem7.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Search"
        Me.BarButtonItem8.Id = 8
        Me.BarButtonItem8.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.search_32x32
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Close"
        Me.BarButtonItem9.Id = 9
        Me.BarButtonItem9.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.close_32x32
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.ShortcutKeyDisplayString = ""
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Export"
        Me.BarButtonItem10.Id = 10
        Me.BarButtonItem10.LargeGlyph = Global.BELMEVEL.Payroll.My.Resources.Resources.export_32x32
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        '
        'LabelControl1
        '
        Me.LabelControl1.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.LabelControl1.Location = New System.Drawing.Point(107, 3)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(191, 14)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "BELMEVEL Payroll is entering the world of XML."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.BELMEVEL.Payroll.My.Resources.Resources.userSecurity16
        Me.PictureBox1.Location = New System.Drawing.Point(305, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(2, 381)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(648, 0)
        Me.PanelControl2.TabIndex = 3
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.wbExtraInfo)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.lnkLblName)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(2, 360)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(648, 21)
        Me.PanelControl1.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.LabelControl2.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Working on:"
        '
        'wbExtraInfo
        '
        Me.wbExtraInfo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.wbExtraInfo.Appearance.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.wbExtraInfo.Appearance.Options.UseBackColor = True
        Me.wbExtraInfo.Appearance.Options.UseForeColor = True
        Me.wbExtraInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.wbExtraInfo.Location = New System.Drawing.Point(525, 0)
        Me.wbExtraInfo.Name = "wbExtraInfo"
        Me.wbExtraInfo.Size = New System.Drawing.Size(123, 21)
        Me.wbExtraInfo.TabIndex = 16
        '
        'lnkLblName
        '
        Me.lnkLblName.BackColor = System.Drawing.Color.Transparent
        Me.lnkLblName.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lnkLblName.Location = New System.Drawing.Point(59, 3)
        Me.lnkLblName.Name = "lnkLblName"
        Me.lnkLblName.Size = New System.Drawing.Size(43, 15)
        Me.lnkLblName.TabIndex = 0
        Me.lnkLblName.Visible = False
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClose.Location = New System.Drawing.Point(546, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(5, 5)
        Me.btnClose.TabIndex = 13
        Me.btnClose.Visible = False
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'NavGrade
        '
        Me.NavGrade.Caption = "Grades"
        Me.NavGrade.Name = "NavGrade"
        Me.NavGrade.SmallImageIndex = 9
        '
        'NavAllowance
        '
        Me.NavAllowance.Caption = "Allowance Types"
        Me.NavAllowance.Name = "NavAllowance"
        Me.NavAllowance.SmallImageIndex = 25
        '
        'NavDeductions
        '
        Me.NavDeductions.Caption = "Deduction Types"
        Me.NavDeductions.Name = "NavDeductions"
        Me.NavDeductions.SmallImageIndex = 24
        '
        'BaseMasterReports
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.ClientSize = New System.Drawing.Size(652, 383)
        Me.ControlBox = False
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Name = "BaseMasterReports"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavGroupMaster As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavAttendance As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCategory As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDepartment As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDesignation As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLeave As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLoan As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavHoliday As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLocation As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavWeeklyOff As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Masters As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavGroupEmployeeDetails As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavEmployee As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavEmpClass As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavEmpLoan As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents Panel3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents SplitterControl2 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents wbExtraInfo As ObjectExtraInformation
    Friend WithEvents lnkLblName As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents btnClose As DORLEVIA.ToolbarButtonXP
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NavGrade As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavAllowance As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavDeductions As DevExpress.XtraNavBar.NavBarItem
End Class
