Partial Class frmMonthlyAttendanceNew
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' The month and the marking of many days at once (Panel1) above the grid of the employees'
    ''' days (grd: a row per employee, a column per day of the month), and the bar's Save, Reset
    ''' and Close.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel With {.Name = "Panel1", .Dock = System.Windows.Forms.DockStyle.Top, .Height = 34}
        Me.lblMonthYear = New System.Windows.Forms.Label With {.Name = "lblMonthYear", .Text = "Month", .AutoSize = True, .Location = New System.Drawing.Point(6, 9)}
        Me.dtMonthYear = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtMonthYear", .Location = New System.Drawing.Point(50, 5), .Width = 130, .CustomFormat = "MMMM yyyy", .Format = System.Windows.Forms.DateTimePickerFormat.Custom}
        Me.btnShowDetails = New Landevel.UI.XpButton2 With {.Name = "btnShowDetails", .Text = "Show", .Location = New System.Drawing.Point(186, 4), .Width = 60}
        Me.pnlMark = New System.Windows.Forms.Panel With {.Name = "pnlMark", .Location = New System.Drawing.Point(260, 0), .Size = New System.Drawing.Size(420, 32)}
        Me.lblMark = New System.Windows.Forms.Label With {.Name = "lblMark", .Text = "Mark", .AutoSize = True, .Location = New System.Drawing.Point(4, 9)}
        Me.cmbStatus = New Landevel.UI.XpComboBox2 With {.Name = "cmbStatus", .Location = New System.Drawing.Point(44, 5), .Width = 70}
        Me.cmbStatus.Items.AddRange(New Object() {P_Present, AB_Absent, HDP_HalfDayPresent, HDA_HalfDayAbsent, LE_Leave, WO_WeeklyOff, CH_CompanyHoliday, OT_OverTime, NOJ_NotJoined})
        Me.cmbChoice = New Landevel.UI.XpComboBox2 With {.Name = "cmbChoice", .Location = New System.Drawing.Point(120, 5), .Width = 150}
        Me.cmbChoice.Items.AddRange(New Object() {"on the days not marked", "on all days"})
        Me.cmdMark = New Landevel.UI.XpButton2 With {.Name = "cmdMark", .Text = "Mark", .Location = New System.Drawing.Point(276, 4), .Width = 60}
        Me.pnlMark.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMark, Me.cmbStatus, Me.cmbChoice, Me.cmdMark})
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMonthYear, Me.dtMonthYear, Me.btnShowDetails, Me.pnlMark})
        Me.grd = New GridExtensions.DataEntryGrid With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar With {.BarName = "Bar1", .Text = "Attendance", .DockStyle = DevExpress.XtraBars.BarDockStyle.Top}
        Me.BarSave = New DevExpress.XtraBars.BarButtonItem With {.Caption = "Save", .Name = "BarSave", .Id = 0}
        Me.BarReset = New DevExpress.XtraBars.BarButtonItem With {.Caption = "Reset", .Name = "BarReset", .Id = 1}
        Me.BarClose = New DevExpress.XtraBars.BarButtonItem With {.Caption = "Close", .Name = "BarClose", .Id = 2}
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarSave, Me.BarReset, Me.BarClose})
        Me.BarManager1.MaxItemId = 3
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSave), New DevExpress.XtraBars.LinkPersistInfo(Me.BarReset), New DevExpress.XtraBars.LinkPersistInfo(Me.BarClose)})
        Me.ClientSize = New System.Drawing.Size(900, 460)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.Panel1)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Name = "frmMonthlyAttendanceNew"
        Me.Text = "Monthly Attendance"
    End Sub

    Public WithEvents cmbChoice As Landevel.UI.XpComboBox2
    Public WithEvents cmbStatus As Landevel.UI.XpComboBox2
    Public WithEvents cmdMark As Landevel.UI.XpButton2
    Public WithEvents lblMark As System.Windows.Forms.Label
    Public WithEvents pnlMark As System.Windows.Forms.Panel
    Public WithEvents grdLeave As GridExtensions.DataEntryGrid
    Private WithEvents lblMonthYear As System.Windows.Forms.Label
    Public WithEvents lblEmployee As System.Windows.Forms.Label
    Friend WithEvents dtMonthYear As Landevel.UI.XpDateTimePicker2
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gcLeaveDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents gcAttendDetails As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarShowDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarReset As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarFilter As DevExpress.XtraBars.BarButtonItem
    Public WithEvents btnLegends As Landevel.UI.XpButton2
    Public WithEvents btnApply As Landevel.UI.XpButton2
    Public WithEvents btnShowDetails As Landevel.UI.XpButton2
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents pnlGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BarClose As DevExpress.XtraBars.BarButtonItem
End Class
