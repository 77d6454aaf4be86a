<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseGridReports
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseGridReports))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtEditEndDate = New Landevel.UI.XpDateTimePicker2
        Me.dtEditStartDate = New Landevel.UI.XpDateTimePicker2
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pnlTitle = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.barDelete = New DevExpress.XtraBars.BarButtonItem
        Me.barDeleteAll = New DevExpress.XtraBars.BarButtonItem
        Me.barPost = New DevExpress.XtraBars.BarButtonItem
        Me.barPostAll = New DevExpress.XtraBars.BarButtonItem
        Me.BarCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.BarExport = New DevExpress.XtraBars.BarButtonItem
        Me.BarClose = New DevExpress.XtraBars.BarButtonItem
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton
        Me.PnlViews = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cmbViews = New Landevel.UI.XpComboBox2
        Me.Label3 = New System.Windows.Forms.Label
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.chkFinalised = New Landevel.UI.XpCheckBox2
        CType(Me.pnlTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlViews, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlViews.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.None
        Me.Panel1.Location = New System.Drawing.Point(8, 568)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(0, 0)
        Me.Panel1.TabIndex = 133
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(288, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 128
        Me.Label2.Text = "End:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(103, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 127
        Me.Label1.Text = "Start :"
        '
        'dtEditEndDate
        '
        Me.dtEditEndDate.DateTimeValue = New Date(2006, 4, 12, 17, 16, 9, 416)
        Me.dtEditEndDate.LabelTop = True
        Me.dtEditEndDate.Location = New System.Drawing.Point(231, 2)
        Me.dtEditEndDate.Name = "dtEditEndDate"
        Me.dtEditEndDate.Size = New System.Drawing.Size(161, 57)
        Me.dtEditEndDate.TabIndex = 130
        '
        'dtEditStartDate
        '
        Me.dtEditStartDate.DateTimeValue = New Date(2006, 4, 12, 17, 16, 9, 433)
        Me.dtEditStartDate.LabelTop = True
        Me.dtEditStartDate.Location = New System.Drawing.Point(68, 2)
        Me.dtEditStartDate.Name = "dtEditStartDate"
        Me.dtEditStartDate.Size = New System.Drawing.Size(161, 57)
        Me.dtEditStartDate.TabIndex = 126
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(170, 16)
        Me.lblTitle.TabIndex = 0
        '
        'pnlTitle
        '
        Me.pnlTitle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlTitle.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.pnlTitle.Appearance.Options.UseBackColor = True
        Me.pnlTitle.Appearance.Options.UseBorderColor = True
        Me.pnlTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(993, 16)
        Me.pnlTitle.TabIndex = 32
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 16)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(993, 61)
        Me.PanelControl2.TabIndex = 35
        Me.PanelControl2.Controls.AddRange(New System.Windows.Forms.Control() {Me.dtEditStartDate, Me.dtEditEndDate, Me.Label1, Me.Label2, Me.btnApply})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barDelete, Me.barDeleteAll, Me.barPost, Me.barPostAll, Me.BarCustomize, Me.BarExport, Me.BarClose})
        Me.BarManager1.MaxItemId = 8
        '
        'Bar2
        '
        Me.Bar2.BarName = "Bar1"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarCustomize), New DevExpress.XtraBars.LinkPersistInfo(Me.BarExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarClose)})
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        resources.ApplyResources(Me.Bar2, "Bar2")
        '
        'barDelete
        '
        resources.ApplyResources(Me.barDelete, "barDelete")
        Me.barDelete.Id = 1
        Me.barDelete.Name = "barDelete"
        '
        'barDeleteAll
        '
        resources.ApplyResources(Me.barDeleteAll, "barDeleteAll")
        Me.barDeleteAll.Id = 2
        Me.barDeleteAll.Name = "barDeleteAll"
        '
        'barPost
        '
        resources.ApplyResources(Me.barPost, "barPost")
        Me.barPost.Id = 3
        Me.barPost.Name = "barPost"
        '
        'barPostAll
        '
        resources.ApplyResources(Me.barPostAll, "barPostAll")
        Me.barPostAll.Id = 7
        Me.barPostAll.Name = "barPostAll"
        '
        'BarCustomize
        '
        resources.ApplyResources(Me.BarCustomize, "BarCustomize")
        Me.BarCustomize.Id = 4
        Me.BarCustomize.Name = "BarCustomize"
        '
        'BarExport
        '
        resources.ApplyResources(Me.BarExport, "BarExport")
        Me.BarExport.Id = 5
        Me.BarExport.Name = "BarExport"
        '
        'BarClose
        '
        Me.BarClose.Appearance.BackColor = System.Drawing.Color.Red
        Me.BarClose.Appearance.Options.UseBackColor = True
        Me.BarClose.Appearance.Options.UseTextOptions = True
        Me.BarClose.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BarClose.Glyph = Global.BELMEVEL.Payroll.My.Resources.Resources.Close
        Me.BarClose.Id = 6
        Me.BarClose.Name = "BarClose"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PaintStyleName = "WindowsXP"
        '
        'barDockControlTop
        '
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'barDockControlBottom
        '
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        '
        'barDockControlLeft
        '
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        '
        'barDockControlRight
        '
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        '
        'btnApply
        '
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(545, 33)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(112, 18)
        Me.btnApply.TabIndex = 154
        Me.btnApply.Text = "Finalize Payroll"
        '
        'PnlViews
        '
        Me.PnlViews.Controls.Add(Me.LabelControl1)
        Me.PnlViews.Controls.Add(Me.cmbViews)
        Me.PnlViews.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlViews.Location = New System.Drawing.Point(0, 77)
        Me.PnlViews.Name = "PnlViews"
        Me.PnlViews.Size = New System.Drawing.Size(993, 26)
        Me.PnlViews.TabIndex = 156
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(5, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl1.TabIndex = 110
        Me.LabelControl1.Text = "Layout"
        '
        'cmbViews
        '
        Me.cmbViews.Location = New System.Drawing.Point(67, 3)
        Me.cmbViews.Name = "cmbViews"
        Me.cmbViews.Size = New System.Drawing.Size(189, 21)
        Me.cmbViews.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(9, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 157
        Me.Label3.Text = "Finalized:"
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 103)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(993, 451)
        Me.grd.TabIndex = 34
        Me.grd.Text = "Grid"
        Me.grd.Views.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'chkFinalised
        '
        Me.chkFinalised.Location = New System.Drawing.Point(67, 32)
        Me.chkFinalised.Name = "chkFinalised"
        Me.chkFinalised.Size = New System.Drawing.Size(21, 15)
        Me.chkFinalised.TabIndex = 158
        '
        'BaseGridReports
        '
        Me.ClientSize = New System.Drawing.Size(993, 554)
        Me.Controls.Add(Me.chkFinalised)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.PnlViews)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.pnlTitle)
        Me.Icon = Global.BELMEVEL.Payroll.My.Resources.Resources.Icon1
        Me.KeyPreview = True
        Me.Name = "BaseGridReports"
        CType(Me.pnlTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlViews, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlViews.ResumeLayout(False)
        Me.PnlViews.PerformLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtEditEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents dtEditStartDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pnlTitle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barDeleteAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barPost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barPostAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PnlViews As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbViews As Landevel.UI.XpComboBox2
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents chkFinalised As Landevel.UI.XpCheckBox2
End Class
