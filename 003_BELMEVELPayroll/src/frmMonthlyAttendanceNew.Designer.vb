Partial Class frmMonthlyAttendanceNew
    Inherits DevExpress.XtraEditors.XtraForm

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
