<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditVouchers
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
        Me.components = New System.ComponentModel.Container()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New BELMEVEL.SmartList.MyGridView()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.dtToVoucherDate = New DevExpress.XtraEditors.DateEdit()
        Me.dtFromVoucherDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblVoucherDate = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDefault = New DevExpress.XtraBars.Bar()
        Me.BarButtonSave1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrint1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPreview1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubExport1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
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
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtToVoucherDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFromVoucherDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.EmbeddedNavigator.Name = ""
        Me.grd.Location = New System.Drawing.Point(0, 156)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1})
        Me.grd.Size = New System.Drawing.Size(691, 351)
        Me.grd.TabIndex = 83
        Me.grd.TabStop = False
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.AllowDrop = True
        Me.GridView1.ApplyFilterButtonEnabled = True
        Me.GridView1.FooterIsFixed = True
        Me.GridView1.FormatExcel = True
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsView.AllowHtmlDrawHeaders = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnApply)
        Me.PanelControl1.Controls.Add(Me.dtToVoucherDate)
        Me.PanelControl1.Controls.Add(Me.dtFromVoucherDate)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.lblVoucherDate)
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 49)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(691, 72)
        Me.PanelControl1.TabIndex = 87
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(343, 36)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 24
        Me.btnApply.Text = "Apply"
        '
        'dtToVoucherDate
        '
        Me.dtToVoucherDate.EditValue = Nothing
        Me.dtToVoucherDate.Location = New System.Drawing.Point(130, 38)
        Me.dtToVoucherDate.Name = "dtToVoucherDate"
        Me.dtToVoucherDate.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.dtToVoucherDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtToVoucherDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.dtToVoucherDate.Properties.CalendarTimeProperties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.dtToVoucherDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtToVoucherDate.Properties.EditMask = "dd/MM/yyyy"
        Me.dtToVoucherDate.Size = New System.Drawing.Size(183, 20)
        Me.dtToVoucherDate.TabIndex = 22
        '
        'dtFromVoucherDate
        '
        Me.dtFromVoucherDate.EditValue = Nothing
        Me.dtFromVoucherDate.Location = New System.Drawing.Point(130, 12)
        Me.dtFromVoucherDate.Name = "dtFromVoucherDate"
        Me.dtFromVoucherDate.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.dtFromVoucherDate.Properties.Appearance.Options.UseBackColor = True
        Me.dtFromVoucherDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.dtFromVoucherDate.Properties.CalendarTimeProperties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.dtFromVoucherDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtFromVoucherDate.Properties.EditMask = "dd/MM/yyyy"
        Me.dtFromVoucherDate.Size = New System.Drawing.Size(181, 20)
        Me.dtFromVoucherDate.TabIndex = 21
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(7, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl1.TabIndex = 23
        Me.LabelControl1.Text = "To Date"
        '
        'lblVoucherDate
        '
        Me.lblVoucherDate.Location = New System.Drawing.Point(7, 14)
        Me.lblVoucherDate.Name = "lblVoucherDate"
        Me.lblVoucherDate.Size = New System.Drawing.Size(55, 13)
        Me.lblVoucherDate.TabIndex = 0
        Me.lblVoucherDate.Text = "From Date"
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Appearance.Options.UseForeColor = True
        Me.lblTitle.Location = New System.Drawing.Point(165, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(150, 17)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Edit Existing Vouchers"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.AddExtension = True
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Caption = "RibbonGalleryBarItem1"
        Me.RibbonGalleryBarItem1.Gallery.AllowHoverImages = True
        Me.RibbonGalleryBarItem1.Gallery.FixedHoverImageSize = True
        Me.RibbonGalleryBarItem1.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.RibbonGalleryBarItem1.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Right
        Me.RibbonGalleryBarItem1.Id = -1
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SplitterControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(691, 49)
        Me.PanelControl2.TabIndex = 86
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Appearance.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.SplitterControl1.Appearance.Options.UseBackColor = True
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(691, 49)
        Me.SplitterControl1.TabIndex = 0
        Me.SplitterControl1.TabStop = False
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDefault})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        '
        'BarDefault
        '
        Me.BarDefault.BarName = "Main menu"
        Me.BarDefault.DockCol = 0
        Me.BarDefault.DockRow = 0
        Me.BarDefault.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDefault.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSave1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPreview1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubExport1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonClose1)})
        Me.BarDefault.OptionsBar.AllowQuickCustomization = False
        Me.BarDefault.OptionsBar.DisableCustomization = True
        Me.BarDefault.OptionsBar.DrawDragBorder = False
        Me.BarDefault.OptionsBar.UseWholeRow = True
        Me.BarDefault.Text = "Standard"
        '
        'BarButtonSave1
        '
        Me.BarButtonSave1.Caption = "Sa&ve"
        Me.BarButtonSave1.Id = 0
        Me.BarButtonSave1.Name = "BarButtonSave1"
        Me.BarButtonSave1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonPrint1
        '
        Me.BarButtonPrint1.Caption = "&Print"
        Me.BarButtonPrint1.Id = 1
        Me.BarButtonPrint1.Name = "BarButtonPrint1"
        Me.BarButtonPrint1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonPreview1
        '
        Me.BarButtonPreview1.Caption = "Print Pre&view "
        Me.BarButtonPreview1.Id = 2
        Me.BarButtonPreview1.Name = "BarButtonPreview1"
        Me.BarButtonPreview1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubExport1
        '
        Me.BarSubExport1.Caption = "E&xport"
        Me.BarSubExport1.Id = 4
        Me.BarSubExport1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19)})
        Me.BarSubExport1.Name = "BarSubExport1"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Microsoft Excel"
        Me.BarButtonItem14.Id = 1
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Adobe PDF"
        Me.BarButtonItem15.Id = 2
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "HTML"
        Me.BarButtonItem16.Id = 3
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "MHT"
        Me.BarButtonItem17.Id = 4
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "RTF"
        Me.BarButtonItem18.Id = 5
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Text"
        Me.BarButtonItem19.Id = 6
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonColumnChooser1
        '
        Me.BarButtonColumnChooser1.Caption = "&Column Chooser"
        Me.BarButtonColumnChooser1.Glyph = Global.BELMEVEL.Transaction.My.Resources.Resources.ColumnChooser
        Me.BarButtonColumnChooser1.Id = 0
        Me.BarButtonColumnChooser1.Name = "BarButtonColumnChooser1"
        '
        'BarButtonFilter1
        '
        Me.BarButtonFilter1.Caption = "&Filter"
        Me.BarButtonFilter1.Glyph = Global.BELMEVEL.Transaction.My.Resources.Resources.Filter
        Me.BarButtonFilter1.Id = 2
        Me.BarButtonFilter1.Name = "BarButtonFilter1"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "&Group by Box"
        Me.BarButtonItem22.Glyph = Global.BELMEVEL.Transaction.My.Resources.Resources.GroupBox
        Me.BarButtonItem22.Id = 3
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonFullExpand1
        '
        Me.BarButtonFullExpand1.Caption = "&Expand All"
        Me.BarButtonFullExpand1.Glyph = Global.BELMEVEL.Transaction.My.Resources.Resources.FullExpand
        Me.BarButtonFullExpand1.Id = 4
        Me.BarButtonFullExpand1.Name = "BarButtonFullExpand1"
        '
        'BarButtonFullCollapse1
        '
        Me.BarButtonFullCollapse1.Caption = "&Collapse All"
        Me.BarButtonFullCollapse1.Glyph = Global.BELMEVEL.Transaction.My.Resources.Resources.FullCollapse
        Me.BarButtonFullCollapse1.Id = 5
        Me.BarButtonFullCollapse1.Name = "BarButtonFullCollapse1"
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.Caption = "&Refresh"
        Me.BarButtonRefresh.Id = 13
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        '
        'BarButtonClose1
        '
        Me.BarButtonClose1.Caption = "&Close"
        Me.BarButtonClose1.Id = 14
        Me.BarButtonClose1.Name = "BarButtonClose1"
        '
        'BarDockControl1
        '
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(691, 32)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 507)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(691, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 32)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 475)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(691, 32)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 475)
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "Save"
        Me.BarButtonItem27.Description = "Save Design"
        Me.BarButtonItem27.Glyph = Global.BELMEVEL.Transaction.My.Resources.Resources.SAVEHS
        Me.BarButtonItem27.Id = 28
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "Save As"
        Me.BarButtonItem28.Description = "Save a copy of Design"
        Me.BarButtonItem28.Id = 29
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Export"
        Me.BarSubItem5.Id = 30
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Export"
        Me.BarSubItem6.Id = 31
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "Close"
        Me.BarButtonItem29.Description = "Close"
        Me.BarButtonItem29.Id = 40
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Close"
        Me.BarButtonItem30.Description = "Close"
        Me.BarButtonItem30.Id = 41
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'frmEditVouchers
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(691, 507)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IsMdiContainer = True
        Me.Name = "frmEditVouchers"
        Me.Text = "Edit Vouchers"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtToVoucherDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFromVoucherDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblVoucherDate As DevExpress.XtraEditors.LabelControl
    Private WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents BarDefault As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonSave1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonPrint1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarButtonPreview1 As DevExpress.XtraBars.BarButtonItem
    Private WithEvents BarSubExport1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridView1 As BELMEVEL.SmartList.MyGridView
    Friend WithEvents dtToVoucherDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFromVoucherDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton

End Class
