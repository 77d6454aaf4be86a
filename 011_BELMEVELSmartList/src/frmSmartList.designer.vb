<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmartList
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
    Me.grd = New DevExpress.XtraGrid.GridControl
    Me.GridView1 = New BELMEVEL.SmartList.MyGridView
    Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
    Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonHTML = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonXML = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonExcel = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonPDF = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonRTF = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonMHT = New DevExpress.XtraBars.BarButtonItem
    Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
    Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem
    Me.BarButtonText = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonFullExpand = New DevExpress.XtraBars.BarButtonItem
    Me.BarSubExport = New DevExpress.XtraBars.BarSubItem
    Me.BarButtonPreview = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonPrint = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonFullCollapse = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonGroupByBox = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonColumnChooser = New DevExpress.XtraBars.BarButtonItem
    Me.lblViews = New DevExpress.XtraEditors.LabelControl
    Me.BarButtonClose = New DevExpress.XtraBars.BarButtonItem
    Me.cboViews = New DevExpress.XtraEditors.LookUpEdit
    Me.BarButtonSave = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonDelete = New DevExpress.XtraBars.BarButtonItem
    Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
    Me.BarButtonFilter = New DevExpress.XtraBars.BarButtonItem
    Me.bbiCustomise = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem
    Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl
    Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem
    Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem
    Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem
    Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem
    Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage
    Me.rpgView = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.rpgActions = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.rpgModify = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.rpgNew = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.rpgCustomise = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.rpgReports = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.rpgClose = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.bbiEdit = New DevExpress.XtraBars.BarButtonItem
    Me.bbiDelete = New DevExpress.XtraBars.BarButtonItem
    Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
    Me.rpgPrint = New DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem
    Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem
    Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
    Me.bsiReports = New DevExpress.XtraBars.BarSubItem
    Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem
    Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
    Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
    Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
    Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
    Me.BarDefault = New DevExpress.XtraBars.Bar
    Me.BarButtonSave1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonPrint1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonPreview1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarSubExport1 = New DevExpress.XtraBars.BarSubItem
    Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonColumnChooser1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonFilter1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonFullExpand1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonFullCollapse1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem
    Me.BarButtonClose1 = New DevExpress.XtraBars.BarButtonItem
    Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
    Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
    Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
    Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
    Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Me.lblTitle = New DevExpress.XtraEditors.LabelControl
    CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboViews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'grd
    '
    Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
    Me.grd.EmbeddedNavigator.Name = ""
    Me.grd.EmbeddedNavigator.TextStringFormat = "{1} / {2}"
    Me.grd.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Info
    Me.grd.Location = New System.Drawing.Point(0, 123)
    Me.grd.MainView = Me.GridView1
    Me.grd.Name = "grd"
    Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEdit1, Me.RepositoryItemHyperLinkEdit1})
    Me.grd.Size = New System.Drawing.Size(898, 519)
    Me.grd.TabIndex = 6
    Me.grd.TabStop = False
    Me.grd.Text = "GridControl1"
    Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
    '
    'GridView1
    '
    Me.GridView1.FocusedColumn = Nothing
    Me.GridView1.FocusedRowHandle = -2147483648
    Me.GridView1.Grid = Me.grd
    Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
    Me.GridView1.Name = "GridView1"
    Me.GridView1.OptionsDetail.ShowDetailTabs = False
    Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
    Me.GridView1.OptionsView.ShowFooter = True
    Me.GridView1.OptionsView.ShowGroupPanel = False
    Me.GridView1.ViewCaptionMode = DevExpress.XtraGrid.Views.Grid.ViewCaptionMode.Both
    '
    'RepositoryItemCheckEdit1
    '
    Me.RepositoryItemCheckEdit1.AutoHeight = False
    Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
    '
    'PanelControl1
    '
    Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
    Me.PanelControl1.LookAndFeel.SkinName = "Money Twins"
    Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
    Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl1.Name = "PanelControl1"
    Me.PanelControl1.Size = New System.Drawing.Size(898, 73)
    Me.PanelControl1.TabIndex = 2
    '
    'BarButtonItem1
    '
    Me.BarButtonItem1.Caption = "Preview"
    Me.BarButtonItem1.Id = 8
    Me.BarButtonItem1.Name = "BarButtonItem1"
    Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem2
    '
    Me.BarButtonItem2.Caption = "BarButtonItemExcel"
    Me.BarButtonItem2.Id = 11
    Me.BarButtonItem2.Name = "BarButtonItem2"
    Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonHTML
    '
    Me.BarButtonHTML.Caption = "Export to &HTML"
    Me.BarButtonHTML.Id = 13
    Me.BarButtonHTML.Name = "BarButtonHTML"
    Me.BarButtonHTML.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonXML
    '
    Me.BarButtonXML.Caption = "Export to XM&L"
    Me.BarButtonXML.Id = 14
    Me.BarButtonXML.Name = "BarButtonXML"
    '
    'BarButtonExcel
    '
    Me.BarButtonExcel.Caption = "Export to &Excel"
    Me.BarButtonExcel.Id = 9
    Me.BarButtonExcel.Name = "BarButtonExcel"
    Me.BarButtonExcel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonPDF
    '
    Me.BarButtonPDF.Caption = "Export to PD&F"
    Me.BarButtonPDF.Id = 15
    Me.BarButtonPDF.Name = "BarButtonPDF"
    Me.BarButtonPDF.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonRTF
    '
    Me.BarButtonRTF.Caption = "Export to &RTF"
    Me.BarButtonRTF.Id = 16
    Me.BarButtonRTF.Name = "BarButtonRTF"
    Me.BarButtonRTF.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonMHT
    '
    Me.BarButtonMHT.Caption = "Export to &MHT"
    Me.BarButtonMHT.Id = 17
    Me.BarButtonMHT.Name = "BarButtonMHT"
    Me.BarButtonMHT.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarSubItem2
    '
    Me.BarSubItem2.Caption = "Print"
    Me.BarSubItem2.Id = 31
    Me.BarSubItem2.Name = "BarSubItem2"
    Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarSubItem3
    '
    Me.BarSubItem3.Caption = "Group By"
    Me.BarSubItem3.Id = 37
    Me.BarSubItem3.Name = "BarSubItem3"
    Me.BarSubItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonText
    '
    Me.BarButtonText.Caption = "Export to Text"
    Me.BarButtonText.Id = 57
    Me.BarButtonText.Name = "BarButtonText"
    Me.BarButtonText.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonFullExpand
    '
    Me.BarButtonFullExpand.Caption = "Full E&xpand"
    Me.BarButtonFullExpand.Id = 49
    Me.BarButtonFullExpand.Name = "BarButtonFullExpand"
    '
    'BarSubExport
    '
    Me.BarSubExport.Caption = "Export"
    Me.BarSubExport.Id = 10
    Me.BarSubExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonExcel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonHTML), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonMHT), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRTF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonText)})
    Me.BarSubExport.Name = "BarSubExport"
    Me.BarSubExport.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonPreview
    '
    Me.BarButtonPreview.Caption = "Preview"
    Me.BarButtonPreview.Id = 38
    Me.BarButtonPreview.Name = "BarButtonPreview"
    '
    'BarButtonPrint
    '
    Me.BarButtonPrint.Caption = "Print"
    Me.BarButtonPrint.Id = 30
    Me.BarButtonPrint.Name = "BarButtonPrint"
    Me.BarButtonPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonFullCollapse
    '
    Me.BarButtonFullCollapse.Caption = "Full & Collapse"
    Me.BarButtonFullCollapse.Id = 51
    Me.BarButtonFullCollapse.Name = "BarButtonFullCollapse"
    '
    'BarButtonGroupByBox
    '
    Me.BarButtonGroupByBox.Caption = "Group By Box"
    Me.BarButtonGroupByBox.Id = 39
    Me.BarButtonGroupByBox.Name = "BarButtonGroupByBox"
    '
    'BarButtonColumnChooser
    '
    Me.BarButtonColumnChooser.Caption = "Column C&hooser"
    Me.BarButtonColumnChooser.Id = 36
    Me.BarButtonColumnChooser.Name = "BarButtonColumnChooser"
    '
    'lblViews
    '
    Me.lblViews.Location = New System.Drawing.Point(8, 35)
    Me.lblViews.Name = "lblViews"
    Me.lblViews.Size = New System.Drawing.Size(25, 13)
    Me.lblViews.TabIndex = 4
    Me.lblViews.Text = "View:"
    '
    'BarButtonClose
    '
    Me.BarButtonClose.Caption = "Close"
    Me.BarButtonClose.Id = 61
    Me.BarButtonClose.ImageIndex = 4
    Me.BarButtonClose.Name = "BarButtonClose"
    '
    'cboViews
    '
    Me.cboViews.EditValue = ""
    Me.cboViews.Location = New System.Drawing.Point(39, 32)
    Me.cboViews.Name = "cboViews"
    Me.cboViews.Properties.ImmediatePopup = True
    Me.cboViews.Properties.ShowFooter = False
    Me.cboViews.Properties.ShowHeader = False
    Me.cboViews.Size = New System.Drawing.Size(220, 20)
    Me.cboViews.TabIndex = 3
    '
    'BarButtonSave
    '
    Me.BarButtonSave.Caption = "Save"
    Me.BarButtonSave.Id = 45
    Me.BarButtonSave.ImageIndex = 3
    Me.BarButtonSave.Name = "BarButtonSave"
    '
    'BarButtonDelete
    '
    Me.BarButtonDelete.Caption = "Delete"
    Me.BarButtonDelete.Id = 46
    Me.BarButtonDelete.Name = "BarButtonDelete"
    '
    'SaveFileDialog1
    '
    Me.SaveFileDialog1.DefaultExt = ".html"
    Me.SaveFileDialog1.Filter = "HTML (*.html,*.htm)|*.html;*.htm|Rich Text File (*.rtf)|*.rtf|Excel (*.xls)|*.xls" & _
        "|PDF (*.pdf)|*.pdf"
    Me.SaveFileDialog1.FilterIndex = 1
    Me.SaveFileDialog1.Title = "Export Report"
    Me.SaveFileDialog1.ValidateNames = True
    '
    'BarButtonFilter
    '
    Me.BarButtonFilter.Caption = "Filter"
    Me.BarButtonFilter.Name = "BarButtonFilter"
    '
    'bbiCustomise
    '
    Me.bbiCustomise.Caption = "Modify View"
    Me.bbiCustomise.Id = 50
    Me.bbiCustomise.ImageIndex = 11
    Me.bbiCustomise.Name = "bbiCustomise"
    '
    'BarButtonItem4
    '
    Me.BarButtonItem4.Caption = "New"
    Me.BarButtonItem4.Id = 52
    Me.BarButtonItem4.Name = "BarButtonItem4"
    '
    'RibbonControl1
    '
    Me.RibbonControl1.ApplicationButtonDropDownControl = Nothing
    Me.RibbonControl1.Categories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {New DevExpress.XtraBars.Ribbon.RibbonPageCategory("Actions", System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(213, Byte), Integer)))})
    Me.RibbonControl1.ExpandCollapseItem.Id = 0
    Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.bsiReports, Me.RibbonGalleryBarItem1, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarSubItem1, Me.BarButtonItem11, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem3, Me.BarButtonPrint, Me.BarButtonPreview, Me.BarSubExport, Me.BarSubExport1, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonColumnChooser1, Me.BarButtonFilter, Me.BarButtonFilter1, Me.bbiCustomise, Me.BarButtonItem22, Me.BarButtonItem4, Me.BarButtonFullExpand, Me.BarButtonFullExpand1, Me.BarButtonFullCollapse, Me.BarButtonFullCollapse1, Me.BarButtonRefresh, Me.BarButtonClose, Me.BarButtonClose1, Me.BarButtonSave, Me.BarButtonDelete, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarSubItem5, Me.BarSubItem6, Me.BarButtonItem29, Me.BarButtonItem30, Me.bbiEdit, Me.bbiDelete})
    Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
    Me.RibbonControl1.MaxItemId = 63
    Me.RibbonControl1.Name = "RibbonControl1"
    Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
    Me.RibbonControl1.Size = New System.Drawing.Size(898, 123)
    '
    'BarSubItem5
    '
    Me.BarSubItem5.Caption = "No Specific Value 1"
    Me.BarSubItem5.Id = 59
    Me.BarSubItem5.Name = "BarSubItem5"
    Me.BarSubItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem29
    '
    Me.BarButtonItem29.Caption = "No Specific Value 3"
    Me.BarButtonItem29.Id = 61
    Me.BarButtonItem29.Name = "BarButtonItem29"
    Me.BarButtonItem29.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem30
    '
    Me.BarButtonItem30.Caption = "No Specific Value 4"
    Me.BarButtonItem30.Id = 62
    Me.BarButtonItem30.Name = "BarButtonItem30"
    Me.BarButtonItem30.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarSubItem6
    '
    Me.BarSubItem6.Caption = "No Specific Value 2"
    Me.BarSubItem6.Id = 60
    Me.BarSubItem6.Name = "BarSubItem6"
    Me.BarSubItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem27
    '
    Me.BarButtonItem27.Caption = "East"
    Me.BarButtonItem27.Id = 53
    Me.BarButtonItem27.Name = "BarButtonItem27"
    Me.BarButtonItem27.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem28
    '
    Me.BarButtonItem28.Caption = "West"
    Me.BarButtonItem28.Id = 54
    Me.BarButtonItem28.Name = "BarButtonItem28"
    Me.BarButtonItem28.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'RibbonPage1
    '
    Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgView, Me.rpgActions, Me.rpgPrint, Me.rpgModify, Me.rpgNew, Me.rpgCustomise, Me.rpgReports, Me.rpgClose})
    Me.RibbonPage1.MergeOrder = 0
    Me.RibbonPage1.Name = "RibbonPage1"
    Me.RibbonPage1.Text = "RibbonPage1"
    '
    'rpgView
    '
    Me.rpgView.AllowTextClipping = False
    Me.rpgView.Name = "rpgView"
    Me.rpgView.Text = "View"
    '
    'rpgActions
    '
    Me.rpgActions.AllowTextClipping = False
    Me.rpgActions.ItemLinks.Add(Me.BarButtonFilter)
    Me.rpgActions.ItemLinks.Add(Me.BarButtonGroupByBox)
    Me.rpgActions.ItemLinks.Add(Me.BarButtonColumnChooser)
    Me.rpgActions.ItemLinks.Add(Me.bbiDelete)
    Me.rpgActions.Name = "rpgActions"
    Me.rpgActions.Text = "Actions"
    '
    'rpgModify
    '
    Me.rpgModify.AllowTextClipping = False
    Me.rpgModify.ItemLinks.Add(Me.bbiCustomise)
    Me.rpgModify.Name = "rpgModify"
    Me.rpgModify.Text = "Modify"
    '
    'rpgNew
    '
    Me.rpgNew.AllowTextClipping = False
    Me.rpgNew.Name = "rpgNew"
    Me.rpgNew.Text = "New"
    '
    'rpgCustomise
    '
    Me.rpgCustomise.AllowTextClipping = False
    Me.rpgCustomise.ItemLinks.Add(Me.BarButtonSave)
    Me.rpgCustomise.Name = "rpgCustomise"
    Me.rpgCustomise.Text = "Customise"
    '
    'rpgReports
    '
    Me.rpgReports.AllowTextClipping = False
    Me.rpgReports.ItemLinks.Add(Me.bsiReports)
    Me.rpgReports.Name = "rpgReports"
    Me.rpgReports.Text = "Reports"
    '
    'rpgClose
    '
    Me.rpgClose.AllowTextClipping = False
    Me.rpgClose.ItemLinks.Add(Me.BarButtonClose)
    Me.rpgClose.Name = "rpgClose"
    Me.rpgClose.Text = "Close"
    '
    'bbiEdit
    '
    Me.bbiEdit.Caption = "Edit"
    Me.bbiEdit.Id = 48
    Me.bbiEdit.ImageIndex = 2
    Me.bbiEdit.Name = "bbiEdit"
    '
    'bbiDelete
    '
    Me.bbiDelete.Caption = "Delete"
    Me.bbiDelete.Id = 47
    Me.bbiDelete.Name = "bbiDelete"
    '
    'DefaultLookAndFeel1
    '
    Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Money Twins"
    '
    'rpgPrint
    '
    Me.rpgPrint.AllowTextClipping = False
    Me.rpgPrint.ItemLinks.Add(Me.BarButtonPreview)
    Me.rpgPrint.ItemLinks.Add(Me.BarSubExport)
    Me.rpgPrint.Name = "rpgPrint"
    Me.rpgPrint.Text = "Print"
    '
    'BarButtonItem3
    '
    Me.BarButtonItem3.Caption = "Group By Box"
    Me.BarButtonItem3.Id = 21
    Me.BarButtonItem3.Name = "BarButtonItem3"
    '
    'BarButtonItem5
    '
    Me.BarButtonItem5.Caption = "East"
    Me.BarButtonItem5.Description = "Center the column."
    Me.BarButtonItem5.Id = 14
    Me.BarButtonItem5.Name = "BarButtonItem5"
    Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem8
    '
    Me.BarButtonItem8.Caption = "Giga"
    Me.BarButtonItem8.Description = "Center the column."
    Me.BarButtonItem8.Id = 22
    Me.BarButtonItem8.Name = "BarButtonItem8"
    Me.BarButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem9
    '
    Me.BarButtonItem9.Caption = "West"
    Me.BarButtonItem9.Description = "Center the column."
    Me.BarButtonItem9.Id = 23
    Me.BarButtonItem9.Name = "BarButtonItem9"
    Me.BarButtonItem9.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'RibbonGalleryBarItem1
    '
    '
    '
    '
    Me.RibbonGalleryBarItem1.Gallery.ColumnCount = 10
    Me.RibbonGalleryBarItem1.Gallery.ItemImageLocation = DevExpress.Utils.Locations.Top
    Me.RibbonGalleryBarItem1.Gallery.RowCount = 10
    Me.RibbonGalleryBarItem1.Id = 26
    Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
    '
    'BarSubItem1
    '
    Me.BarSubItem1.Caption = "North"
    Me.BarSubItem1.Id = 27
    Me.BarSubItem1.Name = "BarSubItem1"
    Me.BarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'bsiReports
    '
    Me.bsiReports.Caption = "&Reports"
    Me.bsiReports.Id = 9
    Me.bsiReports.Name = "bsiReports"
    Me.bsiReports.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    '
    'BarButtonItem11
    '
    Me.BarButtonItem11.Caption = "Preview"
    Me.BarButtonItem11.Description = "Center the column."
    Me.BarButtonItem11.Id = 24
    Me.BarButtonItem11.Name = "BarButtonItem11"
    '
    'BarButtonItem12
    '
    Me.BarButtonItem12.Caption = "Page Setup"
    Me.BarButtonItem12.Description = "Center the column."
    Me.BarButtonItem12.Id = 25
    Me.BarButtonItem12.Name = "BarButtonItem12"
    '
    'BarButtonItem13
    '
    Me.BarButtonItem13.Caption = "Print"
    Me.BarButtonItem13.Description = "Center the column."
    Me.BarButtonItem13.Id = 26
    Me.BarButtonItem13.Name = "BarButtonItem13"
    '
    'RepositoryItemCheckEdit1
    '
    Me.RepositoryItemCheckEdit1.AutoHeight = False
    Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
    '
    'PanelControl2
    '
    Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
    Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
    Me.PanelControl2.Name = "PanelControl2"
    Me.PanelControl2.Size = New System.Drawing.Size(0, 0)
    Me.PanelControl2.TabIndex = 12
    '
    'SplitterControl1
    '
    Me.SplitterControl1.Location = New System.Drawing.Point(0, 0)
    Me.SplitterControl1.Name = "SplitterControl1"
    Me.SplitterControl1.Size = New System.Drawing.Size(0, 0)
    Me.SplitterControl1.TabIndex = 0
    Me.SplitterControl1.TabStop = False
    '
    'BarAndDockingController1
    '
    '
    'BarManager1
    '
    Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDefault})
    Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Actions", System.Guid.NewGuid)})
    Me.BarManager1.DockControls.Add(Me.BarDockControl1)
    Me.BarManager1.DockControls.Add(Me.BarDockControl2)
    Me.BarManager1.DockControls.Add(Me.BarDockControl3)
    Me.BarManager1.DockControls.Add(Me.BarDockControl4)
    Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonSave1, Me.BarButtonPrint1, Me.BarButtonPreview1, Me.BarSubExport1, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.BarButtonColumnChooser1, Me.BarButtonFilter1, Me.BarButtonItem22, Me.BarButtonFullExpand1, Me.BarButtonFullCollapse1, Me.BarButtonRefresh, Me.BarButtonClose1})
    Me.BarManager1.MaxItemId = 17
    Me.BarManager1.StatusBar = Me.BarDefault
    Me.BarManager1.ToolbarLocation = DevExpress.XtraBars.BarToolbarsLocation.Top
    '
    'BarDefault
    '
    Me.BarDefault.BarName = "Tools"
    Me.BarDefault.DockCol = 0
    Me.BarDefault.DockRow = 0
    Me.BarDefault.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    Me.BarDefault.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSave1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrint1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPreview1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubExport1, True, "Export"), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem17), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem19), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonColumnChooser1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFilter1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem22), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullExpand1, "Full Expand"), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonFullCollapse1, "Full Collapse"), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonClose1)})
    Me.BarDefault.OptionsBar.AllowQuickCustomization = False
    Me.BarDefault.OptionsBar.DisableCustomization = True
    Me.BarDefault.OptionsBar.DrawDragBorder = False
    Me.BarDefault.Text = "Tools"
    Me.BarDefault.Visible = False
    '
    'BarButtonSave1
    '
    Me.BarButtonSave1.Caption = "Save"
    Me.BarButtonSave1.Category = "Actions"
    Me.BarButtonSave1.Id = 14
    Me.BarButtonSave1.ImageIndex = 0
    Me.BarButtonSave1.Name = "BarButtonSave1"
    Me.BarButtonSave1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Standard
    Me.BarButtonSave1.Size = New System.Drawing.Size(122, 0)
    Me.BarButtonSave1.Tag = "Save"
    Me.BarButtonSave1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInMenus
    '
    'BarButtonPrint1
    '
    Me.BarButtonPrint1.Caption = "Print"
    Me.BarButtonPrint1.Category = "Actions"
    Me.BarButtonPrint1.Enabled = False
    Me.BarButtonPrint1.Id = 26
    Me.BarButtonPrint1.ImageIndex = 6
    Me.BarButtonPrint1.LargeImageIndex = 6
    Me.BarButtonPrint1.Name = "BarButtonPrint1"
    Me.BarButtonPrint1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    Me.BarButtonPrint1.Size = New System.Drawing.Size(122, 0)
    Me.BarButtonPrint1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInMenus
    '
    'BarButtonPreview1
    '
    Me.BarButtonPreview1.Caption = "Preview"
    Me.BarButtonPreview1.Category = "Actions"
    Me.BarButtonPreview1.Enabled = False
    Me.BarButtonPreview1.Id = 35
    Me.BarButtonPreview1.ImageIndex = 21
    Me.BarButtonPreview1.LargeImageIndex = 21
    Me.BarButtonPreview1.Name = "BarButtonPreview1"
    Me.BarButtonPreview1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    Me.BarButtonPreview1.Size = New System.Drawing.Size(122, 0)
    Me.BarButtonPreview1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInMenus
    '
    'BarSubExport1
    '
    Me.BarSubExport1.Caption = "Export"
    Me.BarSubExport1.Category = "Actions"
    Me.BarSubExport1.Enabled = False
    Me.BarSubExport1.Id = 15
    Me.BarSubExport1.ImageIndex = 11
    Me.BarSubExport1.LargeImageIndex = 11
    Me.BarSubExport1.Name = "BarSubExport1"
    Me.BarSubExport1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    Me.BarSubExport1.Size = New System.Drawing.Size(122, 0)
    Me.BarSubExport1.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInMenus
    '
    'BarButtonItem14
    '
    Me.BarButtonItem14.Caption = "Group By Box"
    Me.BarButtonItem14.Enabled = False
    Me.BarButtonItem14.Id = 10
    Me.BarButtonItem14.Name = "BarButtonItem14"
    Me.BarButtonItem14.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonItem14.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonItem15
    '
    Me.BarButtonItem15.Caption = "Filter Editor"
    Me.BarButtonItem15.Enabled = False
    Me.BarButtonItem15.Id = 11
    Me.BarButtonItem15.ImageIndex = 22
    Me.BarButtonItem15.LargeImageIndex = 22
    Me.BarButtonItem15.Name = "BarButtonItem15"
    Me.BarButtonItem15.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    Me.BarButtonItem15.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonItem16
    '
    Me.BarButtonItem16.Caption = "No Specific Value 3"
    Me.BarButtonItem16.Enabled = False
    Me.BarButtonItem16.Id = 12
    Me.BarButtonItem16.Name = "BarButtonItem16"
    Me.BarButtonItem16.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonItem16.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonItem17
    '
    Me.BarButtonItem17.Caption = "No Specific Value 2"
    Me.BarButtonItem17.Enabled = False
    Me.BarButtonItem17.Id = 13
    Me.BarButtonItem17.Name = "BarButtonItem17"
    Me.BarButtonItem17.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonItem17.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonItem18
    '
    Me.BarButtonItem18.Caption = "No Specific Value 1"
    Me.BarButtonItem18.Enabled = False
    Me.BarButtonItem18.Id = 14
    Me.BarButtonItem18.Name = "BarButtonItem18"
    Me.BarButtonItem18.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonItem18.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonItem19
    '
    Me.BarButtonItem19.Caption = "Modify View"
    Me.BarButtonItem19.Enabled = False
    Me.BarButtonItem19.Id = 15
    Me.BarButtonItem19.Name = "BarButtonItem19"
    Me.BarButtonItem19.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonItem19.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonColumnChooser1
    '
    Me.BarButtonColumnChooser1.Caption = "Column C&hooser"
    Me.BarButtonColumnChooser1.Enabled = False
    Me.BarButtonColumnChooser1.Id = 19
    Me.BarButtonColumnChooser1.ImageIndex = 19
    Me.BarButtonColumnChooser1.LargeImageIndex = 19
    Me.BarButtonColumnChooser1.Name = "BarButtonColumnChooser1"
    Me.BarButtonColumnChooser1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    Me.BarButtonColumnChooser1.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonFilter1
    '
    Me.BarButtonFilter1.Caption = "Filter"
    Me.BarButtonFilter1.Category = "Actions"
    Me.BarButtonFilter1.Enabled = False
    Me.BarButtonFilter1.Id = 20
    Me.BarButtonFilter1.ImageIndex = 20
    Me.BarButtonFilter1.LargeImageIndex = 20
    Me.BarButtonFilter1.Name = "BarButtonFilter1"
    Me.BarButtonFilter1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    Me.BarButtonFilter1.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonItem22
    '
    Me.BarButtonItem22.Caption = "Group By Box"
    Me.BarButtonItem22.Enabled = False
    Me.BarButtonItem22.Id = 21
    Me.BarButtonItem22.Name = "BarButtonItem22"
    Me.BarButtonItem22.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonItem22.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonFullExpand1
    '
    Me.BarButtonFullExpand1.Caption = "Full Expand"
    Me.BarButtonFullExpand1.Category = "Actions"
    Me.BarButtonFullExpand1.Enabled = False
    Me.BarButtonFullExpand1.Id = 22
    Me.BarButtonFullExpand1.Name = "BarButtonFullExpand1"
    Me.BarButtonFullExpand1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonFullExpand1.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonFullCollapse1
    '
    Me.BarButtonFullCollapse1.Caption = "Full Collapse"
    Me.BarButtonFullCollapse1.Category = "Actions"
    Me.BarButtonFullCollapse1.Enabled = False
    Me.BarButtonFullCollapse1.Id = 23
    Me.BarButtonFullCollapse1.Name = "BarButtonFullCollapse1"
    Me.BarButtonFullCollapse1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonFullCollapse1.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonRefresh
    '
    Me.BarButtonRefresh.Caption = "Refresh"
    Me.BarButtonRefresh.Category = "Actions"
    Me.BarButtonRefresh.Enabled = False
    Me.BarButtonRefresh.Id = 24
    Me.BarButtonRefresh.Name = "BarButtonRefresh"
    Me.BarButtonRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonRefresh.Size = New System.Drawing.Size(122, 0)
    '
    'BarButtonClose1
    '
    Me.BarButtonClose1.Caption = "Close"
    Me.BarButtonClose1.Category = "Actions"
    Me.BarButtonClose1.Id = 25
    Me.BarButtonClose1.Name = "BarButtonClose1"
    Me.BarButtonClose1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
    Me.BarButtonClose1.Size = New System.Drawing.Size(122, 0)
    '
    'BarDockControl1
    '
    Me.BarDockControl1.CausesValidation = False
    Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
    Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
    Me.BarDockControl1.Manager = Me.BarManager1
    Me.BarDockControl1.Size = New System.Drawing.Size(0, 0)
    '
    'BarDockControl2
    '
    Me.BarDockControl2.CausesValidation = False
    Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.BarDockControl2.Location = New System.Drawing.Point(0, 0)
    Me.BarDockControl2.Manager = Me.BarManager1
    Me.BarDockControl2.Size = New System.Drawing.Size(0, 0)
    '
    'BarDockControl3
    '
    Me.BarDockControl3.CausesValidation = False
    Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
    Me.BarDockControl3.Location = New System.Drawing.Point(0, 0)
    Me.BarDockControl3.Manager = Me.BarManager1
    Me.BarDockControl3.Size = New System.Drawing.Size(0, 0)
    '
    'BarDockControl4
    '
    Me.BarDockControl4.CausesValidation = False
    Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
    Me.BarDockControl4.Location = New System.Drawing.Point(0, 0)
    Me.BarDockControl4.Manager = Me.BarManager1
    Me.BarDockControl4.Size = New System.Drawing.Size(0, 0)
    '
    'RepositoryItemHyperLinkEdit1
    '
    Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
    Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
    '
    'lblTitle
    '
    Me.lblTitle.Location = New System.Drawing.Point(625, 32)
    Me.lblTitle.Name = "lblTitle"
    Me.lblTitle.Size = New System.Drawing.Size(245, 61)
    Me.lblTitle.TabIndex = 7
    Me.lblTitle.Text = "Title"
    '
    'frmSmartList
    '
    Me.ClientSize = New System.Drawing.Size(898, 642)
    Me.Controls.Add(Me.lblTitle)
    Me.Controls.Add(Me.grd)
    Me.Controls.Add(Me.SplitterControl1)
    Me.Controls.Add(Me.PanelControl2)
    Me.Controls.Add(Me.lblViews)
    Me.Controls.Add(Me.cboViews)
    Me.Controls.Add(Me.PanelControl1)
    Me.Controls.Add(Me.BarDockControl3)
    Me.Controls.Add(Me.BarDockControl4)
    Me.Controls.Add(Me.BarDockControl2)
    Me.Controls.Add(Me.BarDockControl1)
    Me.Controls.Add(Me.RibbonControl1)
    Me.IsMdiContainer = True
    Me.KeyPreview = True
    Me.Name = "frmSmartList"
    CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboViews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents grd As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView1 As MyGridView
  Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
  Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonHTML As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonXML As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonExcel As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonPDF As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonRTF As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonMHT As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
  Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
  Friend WithEvents BarButtonText As DevExpress.XtraBars.BarButtonItem
  Private WithEvents BarButtonFullExpand As DevExpress.XtraBars.BarButtonItem
  Private WithEvents BarSubExport As DevExpress.XtraBars.BarSubItem
  Private WithEvents BarButtonPreview As DevExpress.XtraBars.BarButtonItem
  Private WithEvents BarButtonPrint As DevExpress.XtraBars.BarButtonItem
  Private WithEvents BarButtonFullCollapse As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonGroupByBox As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonColumnChooser As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents lblViews As DevExpress.XtraEditors.LabelControl
  Friend WithEvents BarButtonClose As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents cboViews As DevExpress.XtraEditors.LookUpEdit
  Friend WithEvents BarButtonSave As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonDelete As DevExpress.XtraBars.BarButtonItem
  Private WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
  Friend WithEvents BarButtonFilter As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiCustomise As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
  Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
  Friend WithEvents rpgView As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents rpgActions As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents rpgModify As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents rpgNew As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents rpgCustomise As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents rpgReports As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents rpgClose As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents bbiEdit As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents bbiDelete As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
  Friend WithEvents rpgPrint As DevExpress.XtraBars.Ribbon.RibbonPageGroup
  Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
  Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
  Friend WithEvents bsiReports As DevExpress.XtraBars.BarSubItem
  Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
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
End Class
