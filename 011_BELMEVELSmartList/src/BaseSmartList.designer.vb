Partial Class BaseSmartList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseSmartList))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New MyGridView
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblViews = New DevExpress.XtraEditors.LabelControl
        Me.cboViews = New DevExpress.XtraEditors.LookUpEdit
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem
        Me.pnlFooter = New DevExpress.XtraEditors.PanelControl
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
        Me.BarDefault = New DevExpress.XtraBars.Bar
        Me.BarButtonSave1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonPrint = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonPreview = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubExport = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonColumnChooser = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFilter = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonGroupByBox = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFullExpand = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonFullCollapse = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonClose = New DevExpress.XtraBars.BarButtonItem
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.BarButtonCustomise = New DevExpress.XtraBars.BarButtonItem
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem7 = New DevExpress.XtraBars.BarSubItem
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1.LookAndFeel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboViews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonGalleryBarItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.CausesValidation = False
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 81)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(701, 650)
        Me.grd.TabIndex = 17
        Me.grd.Text = "grd"
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.grd.ContextMenuStrip = Nothing

        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.grd.BringToFront()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Controls.Add(Me.lblViews)
        Me.PanelControl1.Controls.Add(Me.cboViews)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        '
        '
        '
        Me.PanelControl1.LookAndFeel.SkinName = "Blue"
        Me.PanelControl1.Size = New System.Drawing.Size(701, 54)
        Me.PanelControl1.TabIndex = 19
        '
        'lblViews
        '
        Me.lblViews.Location = New System.Drawing.Point(358, 27)
        Me.lblViews.Name = "lblViews"
        Me.lblViews.Size = New System.Drawing.Size(91, 13)
        Me.lblViews.TabIndex = 1259
        Me.lblViews.Text = "Views"
        '
        'cboViews
        '
        Me.cboViews.EnterMoveNextControl = True
        Me.cboViews.Location = New System.Drawing.Point(455, 26)
        Me.cboViews.Name = "cboViews"
        Me.cboViews.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.cboViews.Properties.Appearance.Options.UseTextOptions = True
        Me.cboViews.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ViewName", "ViewName", 21, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 11, DevExpress.Utils.FormatType.DateTime, "dd/MM/yyyy")})
        Me.cboViews.Properties.DisplayMember = "ViewName"
        Me.cboViews.Properties.DropDownRows = 20
        Me.cboViews.Properties.NullText = ""
        Me.cboViews.Properties.ShowFooter = False
        Me.cboViews.Properties.ShowHeader = False
        Me.cboViews.Properties.ValueMember = "ViewID"
        Me.cboViews.Size = New System.Drawing.Size(146, 20)
        Me.cboViews.TabIndex = 1258
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(234, 27)
        Me.lblTitle.TabIndex = 1259
        Me.lblTitle.Text = "LabelControl10"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'DefaultLookAndFeel1
        '
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Caption = "RibbonGalleryBarItem1"
        Me.RibbonGalleryBarItem1.Id = 40
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        '
        '
        '
        Me.RibbonGalleryBarItem1.Popup.Controls.AddRange(New System.Windows.Forms.Control() {})
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 499)
        Me.pnlFooter.Name = "pnlFooter"
        '
        '
        '
        Me.pnlFooter.LookAndFeel.SkinName = "Blue"
        Me.pnlFooter.Size = New System.Drawing.Size(701, 232)
        Me.pnlFooter.TabIndex = 20
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 493)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(701, 6)
        Me.SplitterControl1.TabIndex = 23
        Me.SplitterControl1.TabStop = False
        '
        'BarAndDockingController1
        '
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDefault, Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Images = Nothing
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonSave1, Me.BarButtonPrint, Me.BarButtonPreview, Me.BarSubExport, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonColumnChooser, Me.BarButtonFilter, Me.BarButtonGroupByBox, Me.BarButtonFullExpand, Me.BarButtonFullCollapse, Me.BarButtonRefresh, Me.BarButtonClose, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarSubItem5, Me.BarSubItem6, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonCustomise, Me.BarSubItem1, Me.BarSubItem2, Me.BarSubItem3, Me.BarSubItem4, Me.BarSubItem7})
        Me.BarManager1.LargeImages = Nothing
        Me.BarManager1.MainMenu = Me.BarDefault
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1})
        Me.BarManager1.StatusBar = Nothing
        '
        'BarDefault
        '
        Me.BarDefault.BarAppearance.Disabled.Options.UseTextOptions = True
        Me.BarDefault.BarAppearance.Disabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BarDefault.BarAppearance.Disabled.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.BarDefault.BarAppearance.Disabled.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.BarDefault.BarAppearance.Hovered.Options.UseTextOptions = True
        Me.BarDefault.BarAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BarDefault.BarAppearance.Hovered.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.BarDefault.BarAppearance.Hovered.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.BarDefault.BarAppearance.Normal.Options.UseTextOptions = True
        Me.BarDefault.BarAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BarDefault.BarAppearance.Normal.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.[Default]
        Me.BarDefault.BarAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.[Default]
        Me.BarDefault.BarName = "Main menu"
        Me.BarDefault.DockCol = 0
        Me.BarDefault.DockRow = 0
        Me.BarDefault.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDefault.FloatSize = New System.Drawing.Size(171, 295)
        Me.BarDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold)
        Me.BarDefault.IsMainMenu = True
        Me.BarDefault.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullExpand), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullCollapse), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonClose)})
        Me.BarDefault.OptionsBar.AllowQuickCustomization = False
        Me.BarDefault.OptionsBar.DrawDragBorder = False
        Me.BarDefault.OptionsBar.MultiLine = True
        Me.BarDefault.OptionsBar.UseWholeRow = True
        Me.BarDefault.StandaloneBarDockControl = Me.BarDockControl1
        Me.BarDefault.Text = "File Menu"
        '
        'BarButtonSave1
        '
        Me.BarButtonSave1.Caption = "Save"
        Me.BarButtonSave1.ImageIndex = 2
        Me.BarButtonSave1.Name = "BarButtonSave1"
        Me.BarButtonSave1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonPrint
        '
        Me.BarButtonPrint.Caption = "Print"
        Me.BarButtonPrint.Glyph = CType(resources.GetObject("BarButtonPrint.Glyph"), System.Drawing.Image)
        Me.BarButtonPrint.Id = 1
        Me.BarButtonPrint.Name = "BarButtonPrint"
        Me.BarButtonPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonPreview
        '
        Me.BarButtonPreview.Caption = "Preview"
        Me.BarButtonPreview.Glyph = CType(resources.GetObject("BarButtonPreview.Glyph"), System.Drawing.Image)
        Me.BarButtonPreview.Id = 2
        Me.BarButtonPreview.Name = "BarButtonPreview"
        Me.BarButtonPreview.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubExport
        '
        Me.BarSubExport.Caption = "Export"
        Me.BarSubExport.Glyph = CType(resources.GetObject("BarSubExport.Glyph"), System.Drawing.Image)
        Me.BarSubExport.Id = 3
        Me.BarSubExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19)})
        Me.BarSubExport.Name = "BarSubExport"
        Me.BarSubExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Microsoft Excel"
        Me.BarButtonItem14.Id = 5
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Portable Document Format (PDF)"
        Me.BarButtonItem15.Id = 6
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Hyper Text Markup Language (HTML)"
        Me.BarButtonItem16.Id = 7
        Me.BarButtonItem16.Name = "BarButtonItem16"
        Me.BarButtonItem16.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Web Archive (HTML Packaged)"
        Me.BarButtonItem17.Id = 8
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Rich Text Format"
        Me.BarButtonItem18.Id = 9
        Me.BarButtonItem18.Name = "BarButtonItem18"
        Me.BarButtonItem18.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Text Document"
        Me.BarButtonItem19.Id = 10
        Me.BarButtonItem19.Name = "BarButtonItem19"
        Me.BarButtonItem19.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonColumnChooser
        '
        Me.BarButtonColumnChooser.Caption = "Customisation Form"
        Me.BarButtonColumnChooser.Id = 10
        Me.BarButtonColumnChooser.Name = "BarButtonColumnChooser"
        Me.BarButtonColumnChooser.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonFilter
        '
        Me.BarButtonFilter.Caption = "Filter Editor"
        Me.BarButtonFilter.Id = 11
        Me.BarButtonFilter.Name = "BarButtonFilter"
        Me.BarButtonFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonGroupByBox
        '
        Me.BarButtonGroupByBox.Caption = "Group By Box"
        Me.BarButtonGroupByBox.Id = 12
        Me.BarButtonGroupByBox.Name = "BarButtonGroupByBox"
        Me.BarButtonGroupByBox.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonFullExpand
        '
        Me.BarButtonFullExpand.Caption = "Full Expand"
        Me.BarButtonFullExpand.Glyph = CType(resources.GetObject("BarButtonFullExpand.Glyph"), System.Drawing.Image)
        Me.BarButtonFullExpand.Id = 14
        Me.BarButtonFullExpand.Name = "BarButtonFullExpand"
        '
        'BarButtonFullCollapse
        '
        Me.BarButtonFullCollapse.Caption = "Collapse All"
        Me.BarButtonFullCollapse.Glyph = CType(resources.GetObject("BarButtonFullCollapse.Glyph"), System.Drawing.Image)
        Me.BarButtonFullCollapse.Id = 15
        Me.BarButtonFullCollapse.Name = "BarButtonFullCollapse"
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.Caption = "Refresh"
        Me.BarButtonRefresh.Glyph = CType(resources.GetObject("BarButtonRefresh.Glyph"), System.Drawing.Image)
        Me.BarButtonRefresh.Id = 16
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        '
        'BarButtonClose
        '
        Me.BarButtonClose.Caption = "Close"
        Me.BarButtonClose.Glyph = CType(resources.GetObject("BarButtonClose.Glyph"), System.Drawing.Image)
        Me.BarButtonClose.Id = 17
        Me.BarButtonClose.Name = "BarButtonClose"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(701, 0)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 731)
        Me.BarDockControl2.Size = New System.Drawing.Size(701, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 731)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(701, 0)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 731)
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Group By Box"
        Me.BarButtonItem27.Id = 35
        Me.BarButtonItem27.Name = "BarButtonItem27"
        Me.BarButtonItem27.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Group By Box"
        Me.BarButtonItem28.Id = 36
        Me.BarButtonItem28.Name = "BarButtonItem28"
        Me.BarButtonItem28.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "View"
        Me.BarSubItem5.Enabled = False
        Me.BarSubItem5.Glyph = CType(resources.GetObject("BarSubItem5.Glyph"), System.Drawing.Image)
        Me.BarSubItem5.Id = 38
        Me.BarSubItem5.Name = "BarSubItem5"
        Me.BarSubItem5.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Help"
        Me.BarSubItem6.Enabled = False
        Me.BarSubItem6.Glyph = CType(resources.GetObject("BarSubItem6.Glyph"), System.Drawing.Image)
        Me.BarSubItem6.Id = 39
        Me.BarSubItem6.Name = "BarSubItem6"
        Me.BarSubItem6.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Microsoft Excel"
        Me.BarButtonItem29.Id = 40
        Me.BarButtonItem29.Name = "BarButtonItem29"
        Me.BarButtonItem29.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Microsoft Excel"
        Me.BarButtonItem30.Id = 41
        Me.BarButtonItem30.Name = "BarButtonItem30"
        Me.BarButtonItem30.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'BarButtonCustomise
        '
        Me.BarButtonCustomise.Caption = "Columns"
        Me.BarButtonCustomise.Glyph = CType(resources.GetObject("BarButtonCustomise.Glyph"), System.Drawing.Image)
        Me.BarButtonCustomise.Id = 44
        Me.BarButtonCustomise.Name = "BarButtonCustomise"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 1"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem7)})
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.StandaloneBarDockControl = Me.BarDockControl1
        Me.Bar1.Text = "Custom 1"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "View"
        Me.BarSubItem1.Id = 61
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGroupByBox), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonColumnChooser), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullExpand), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullCollapse), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh)})
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Window"
        Me.BarSubItem2.Id = 62
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonGroupByBox), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonColumnChooser), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullExpand), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullCollapse), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonClose)})
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Help"
        Me.BarSubItem3.Id = 63
        Me.BarSubItem3.Name = "BarSubItem3"
        Me.BarSubItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Export"
        Me.BarSubItem4.Id = 64
        Me.BarSubItem4.Name = "BarSubItem4"
        Me.BarSubItem4.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarSubItem7
        '
        Me.BarSubItem7.Caption = "View"
        Me.BarSubItem7.Id = 67
        Me.BarSubItem7.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullExpand), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullCollapse)})
        Me.BarSubItem7.Name = "BarSubItem7"
        Me.BarSubItem7.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ChartControl1
        '
        Me.ChartControl1.BorderOptions.Color = System.Drawing.Color.Black
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChartControl1.FooterOptions.Text = "Data Supplied by Contoso Medical Supplies"
        Me.ChartControl1.IndicatorsPaletteName = "Grayscale"
        Me.ChartControl1.Legend.Border.Color = System.Drawing.Color.Black
        Me.ChartControl1.Legend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ChartControl1.Legend.TextColor = System.Drawing.Color.Black
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.PaletteName = "Flow"
        Me.ChartControl1.Size = New System.Drawing.Size(701, 81)
        Me.ChartControl1.TabIndex = 24
        Me.ChartControl1.Visible = False
        '
        'BaseSmartList
        '
        Me.ClientSize = New System.Drawing.Size(701, 731)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.ChartControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.LookAndFeel.UseWindowsXPTheme = True
        Me.Name = "BaseSmartList"
        Me.ShowInTaskbar = False
        Me.Text = "frmSmartList"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1.LookAndFeel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboViews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonGalleryBarItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFooter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As MyGridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblViews As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboViews As DevExpress.XtraEditors.LookUpEdit
    Dim WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents pnlFooter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Dim WithEvents BarDefault As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonSave1 As DevExpress.XtraBars.BarButtonItem
    Dim WithEvents BarButtonPrint As DevExpress.XtraBars.BarButtonItem
    Dim WithEvents BarButtonPreview As DevExpress.XtraBars.BarButtonItem
    Dim WithEvents BarSubExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonColumnChooser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonGroupByBox As DevExpress.XtraBars.BarButtonItem
    Dim WithEvents BarButtonFullExpand As DevExpress.XtraBars.BarButtonItem
    Dim WithEvents BarButtonFullCollapse As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonClose As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonCustomise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem7 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
End Class
