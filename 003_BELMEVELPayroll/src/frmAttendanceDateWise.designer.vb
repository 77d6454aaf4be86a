<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttendanceDateWise
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The month above the grid of the employees' days (a row per day, then the employee's totals),
    ''' and the bar's Save, Delete, Export, Close.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl With {.Name = "PanelControl1", .Dock = System.Windows.Forms.DockStyle.Top, .Height = 34}
        Me.lblMonthYear = New System.Windows.Forms.Label With {.Name = "lblMonthYear", .Text = "Month", .AutoSize = True, .Location = New System.Drawing.Point(6, 9)}
        Me.dtMonthYear = New Landevel.UI.XpDateTimePicker2 With {.Name = "dtMonthYear", .Location = New System.Drawing.Point(50, 5), .Width = 130, .CustomFormat = "MMMM yyyy", .Format = System.Windows.Forms.DateTimePickerFormat.Custom}
        Me.PanelControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMonthYear, Me.dtMonthYear})
        Me.grd = New DevExpress.XtraGrid.GridControl With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView With {.Name = "GridView1"}
        Me.grd.MainView = Me.GridView1
        Me.GridView1.GridControl = Me.grd
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl With {.Name = "NavBarControl1", .Dock = System.Windows.Forms.DockStyle.Right, .Width = 120}
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup With {.Caption = "Attendance", .Expanded = True, .Name = "NavBarGroup1"}
        Me.NavBarSave = New DevExpress.XtraNavBar.NavBarItem With {.Caption = "Save", .Name = "NavBarSave"}
        Me.NavBarDelete = New DevExpress.XtraNavBar.NavBarItem With {.Caption = "Delete", .Name = "NavBarDelete"}
        Me.NavBarExport = New DevExpress.XtraNavBar.NavBarItem With {.Caption = "Export", .Name = "NavBarExport"}
        Me.NavBarClose = New DevExpress.XtraNavBar.NavBarItem With {.Caption = "Close", .Name = "NavBarClose"}
        Me.NavBarControl1.Groups.Add(Me.NavBarGroup1)
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavBarSave, Me.NavBarDelete, Me.NavBarExport, Me.NavBarClose})
        Me.NavBarGroup1.ItemLinks.Add(Me.NavBarSave)
        Me.NavBarGroup1.ItemLinks.Add(Me.NavBarDelete)
        Me.NavBarGroup1.ItemLinks.Add(Me.NavBarExport)
        Me.NavBarGroup1.ItemLinks.Add(Me.NavBarClose)
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.NavBarControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmAttendanceDateWise"
        Me.Text = "Date-wise Attendance"
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Private WithEvents lblMonthYear As System.Windows.Forms.Label
    Friend WithEvents dtMonthYear As Landevel.UI.XpDateTimePicker2
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarSave As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarDelete As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarClose As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents rgBasedOn As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblHoliday As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblWeekDay As System.Windows.Forms.Label
    Friend WithEvents NavBarExport As DevExpress.XtraNavBar.NavBarItem
    Private WithEvents btnClose As DORLEVIA.ToolbarButtonXP
End Class
