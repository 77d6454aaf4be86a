<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMfgOrderDetails
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonSave1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrint1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPreview1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubExport1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonColumnChooser1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFilter1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFullExpand1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonFullCollapse1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonClose1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.tv = New DevExpress.XtraTreeList.TreeList()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlBottom = New DevExpress.XtraEditors.PanelControl()
        Me.lblCostPerUnit = New DevExpress.XtraEditors.LabelControl()
        Me.lblProcessStartDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblProcessEndDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblQuantity = New DevExpress.XtraEditors.LabelControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.AllowLinkLighting = False
        Me.BarAndDockingController1.PropertiesBar.DefaultGlyphSize = New System.Drawing.Size(16, 16)
        Me.BarAndDockingController1.PropertiesBar.DefaultLargeGlyphSize = New System.Drawing.Size(32, 32)
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Blue"
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonSave1, Me.BarButtonPrint1, Me.BarButtonPreview1, Me.BarSubExport1, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem19, Me.BarButtonColumnChooser1, Me.BarButtonFilter1, Me.BarButtonItem22, Me.BarButtonFullExpand1, Me.BarButtonFullCollapse1, Me.BarButtonRefresh, Me.BarButtonClose1, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarSubItem5, Me.BarSubItem6, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem1})
        Me.BarManager1.MaxItemId = 31
        Me.BarManager1.PopupControls.AddRange(New DevExpress.XtraBars.BarPopupBase() {Me.BarSubExport1, Me.BarSubItem5, Me.BarSubItem6})
        '
        'Bar1
        '
        Me.Bar1.BarName = "Default"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        '
        'BarButtonSave1
        '
        Me.BarButtonSave1.Id = 24
        Me.BarButtonSave1.Name = "BarButtonSave1"
        Me.BarButtonSave1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonPrint1
        '
        Me.BarButtonPrint1.Description = "Print Order Analysis"
        Me.BarButtonPrint1.Hint = "Print Order Analysis"
        Me.BarButtonPrint1.Name = "BarButtonPrint1"
        Me.BarButtonPrint1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonPreview1
        '
        Me.BarButtonPreview1.Description = "Print Preview Order Analysis"
        Me.BarButtonPreview1.Hint = "Print Preview Order Analysis"
        Me.BarButtonPreview1.Name = "BarButtonPreview1"
        Me.BarButtonPreview1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarSubExport1
        '
        Me.BarSubExport1.Description = "Export Order Analysis"
        Me.BarSubExport1.Hint = "Export Order Analysis"
        Me.BarSubExport1.Name = "BarSubExport1"
        Me.BarSubExport1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Id = 15
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Id = 16
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Id = 17
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Id = 18
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Id = 20
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonColumnChooser1
        '
        Me.BarButtonColumnChooser1.Description = "Choose Fields"
        Me.BarButtonColumnChooser1.Hint = "Choose Fields"
        Me.BarButtonColumnChooser1.Name = "BarButtonColumnChooser1"
        '
        'BarButtonFilter1
        '
        Me.BarButtonFilter1.Description = "Filter Editor"
        Me.BarButtonFilter1.Hint = "Filter Editor"
        Me.BarButtonFilter1.Name = "BarButtonFilter1"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Description = "Automatic Filtering"
        Me.BarButtonItem22.Hint = "Automatic Filtering"
        Me.BarButtonItem22.Id = 23
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonFullExpand1
        '
        Me.BarButtonFullExpand1.Description = "Full Expand"
        Me.BarButtonFullExpand1.Hint = "Full Expand"
        Me.BarButtonFullExpand1.Name = "BarButtonFullExpand1"
        '
        'BarButtonFullCollapse1
        '
        Me.BarButtonFullCollapse1.Description = "Full Collapse"
        Me.BarButtonFullCollapse1.Hint = "Full Collapse"
        Me.BarButtonFullCollapse1.Name = "BarButtonFullCollapse1"
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.Description = "Refresh"
        Me.BarButtonRefresh.Hint = "Refresh"
        Me.BarButtonRefresh.Id = 22
        Me.BarButtonRefresh.ImageIndex = 15
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        '
        'BarButtonClose1
        '
        Me.BarButtonClose1.Id = 25
        Me.BarButtonClose1.Name = "BarButtonClose1"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(508, 22)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 364)
        Me.BarDockControl2.Size = New System.Drawing.Size(508, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 22)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 342)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(508, 22)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 342)
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Description = "Group By Box"
        Me.BarButtonItem27.Hint = "Group By Box"
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Description = "Group By Box"
        Me.BarButtonItem28.Hint = "Group By Box"
        Me.BarButtonItem28.Id = 29
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Description = "Print Order Analysis"
        Me.BarSubItem5.Hint = "Print Order Analysis"
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Description = "Mail Order Analysis"
        Me.BarSubItem6.Hint = "Mail Order Analysis"
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Description = "Send to Excel"
        Me.BarButtonItem29.Hint = "Send to Excel"
        Me.BarButtonItem29.Id = 30
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Description = "Export Order Analysis"
        Me.BarButtonItem30.Hint = "Export Order Analysis"
        Me.BarButtonItem30.Id = 30
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'tv
        '
        Me.tv.Columns.DefaultImageIndex = -1
        Me.tv.Columns.DefaultSortOrder = System.Windows.Forms.SortOrder.None
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.Location = New System.Drawing.Point(0, 51)
        Me.tv.Name = "tv"
        Me.tv.OptionsView.ShowColumns = False
        Me.tv.OptionsView.ShowIndicator = False
        Me.tv.Size = New System.Drawing.Size(508, 262)
        Me.tv.TabIndex = 10
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 22)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(508, 29)
        Me.PanelControl1.TabIndex = 90
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Location = New System.Drawing.Point(194, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(274, 25)
        Me.lblTitle.TabIndex = 1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Dock = System.Windows.Forms.DockStyle.Right
        Me.SimpleButton1.ImageIndex = 1
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.SimpleButton1.Location = New System.Drawing.Point(468, 0)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(40, 25)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "Help"
        '
        'LabelControl1
        '
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(194, 25)
        Me.LabelControl1.TabIndex = 0
        '
        'pnlBottom
        '
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 313)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(508, 51)
        Me.pnlBottom.TabIndex = 91
        '
        'lblCostPerUnit
        '
        Me.lblCostPerUnit.Location = New System.Drawing.Point(2, 387)
        Me.lblCostPerUnit.Name = "lblCostPerUnit"
        Me.lblCostPerUnit.Size = New System.Drawing.Size(9, 13)
        Me.lblCostPerUnit.TabIndex = 4
        Me.lblCostPerUnit.Text = "cpu"
        Me.lblCostPerUnit.Visible = False
        '
        'lblProcessStartDate
        '
        Me.lblProcessStartDate.Location = New System.Drawing.Point(2, 404)
        Me.lblProcessStartDate.Name = "lblProcessStartDate"
        Me.lblProcessStartDate.Size = New System.Drawing.Size(7, 13)
        Me.lblProcessStartDate.TabIndex = 5
        Me.lblProcessStartDate.Text = "sd"
        Me.lblProcessStartDate.Visible = False
        '
        'lblProcessEndDate
        '
        Me.lblProcessEndDate.Location = New System.Drawing.Point(2, 422)
        Me.lblProcessEndDate.Name = "lblProcessEndDate"
        Me.lblProcessEndDate.Size = New System.Drawing.Size(6, 13)
        Me.lblProcessEndDate.TabIndex = 6
        Me.lblProcessEndDate.Text = "ed"
        Me.lblProcessEndDate.Visible = False
        '
        'lblQuantity
        '
        Me.lblQuantity.Location = New System.Drawing.Point(2, 438)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(7, 13)
        Me.lblQuantity.TabIndex = 7
        Me.lblQuantity.Text = "qty"
        Me.lblQuantity.Visible = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Id = 30
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'frmMfgOrderDetails
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.ClientSize = New System.Drawing.Size(508, 364)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.lblProcessEndDate)
        Me.Controls.Add(Me.lblProcessStartDate)
        Me.Controls.Add(Me.lblCostPerUnit)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "frmMfgOrderDetails"
        Me.Text = "Order Details"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Private WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Private WithEvents BarDefault As DevExpress.XtraBars.Bar
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonSave1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonPrint1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonPreview1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarSubExport1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonColumnChooser1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonFilter1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonFullExpand1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonFullCollapse1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonClose1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents tv As DevExpress.XtraTreeList.TreeList
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBottom As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCostPerUnit As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProcessStartDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblProcessEndDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblQuantity As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
