<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChartsGallery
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
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Dim ChartTitle3 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim SimpleDiagram1 As DevExpress.XtraCharts.SimpleDiagram = New DevExpress.XtraCharts.SimpleDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView()
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.gddChartLayouts = New DevExpress.XtraBars.Ribbon.GalleryDropDown()
        Me.rcChart = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.bbiChangeChartType = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSaveAsTemplate = New DevExpress.XtraBars.BarButtonItem()
        Me.gbiChartLayouts = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.rpDesign = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgChartType = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgChartLayouts = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgChartStyles = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpLayout = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.rpgLabels = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgAxes = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgBackground = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpFormat = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bsiChartTitle = New DevExpress.XtraBars.BarSubItem()
        Me.bbiChartTitleNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiChartTitleCOT = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiChartTitleAboveChart = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiPlotArea = New DevExpress.XtraBars.BarSubItem()
        Me.bsiAxisTitles = New DevExpress.XtraBars.BarSubItem()
        Me.bsiLegend = New DevExpress.XtraBars.BarSubItem()
        Me.bsiDataLabels = New DevExpress.XtraBars.BarSubItem()
        Me.bsiDataTable = New DevExpress.XtraBars.BarSubItem()
        Me.bsiAxes = New DevExpress.XtraBars.BarSubItem()
        Me.bsiGridlines = New DevExpress.XtraBars.BarSubItem()
        Me.gddChartType = New DevExpress.XtraBars.Ribbon.GalleryDropDown()
        Me.rpgExport = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.bsiExport = New DevExpress.XtraBars.BarSubItem()
        Me.bbiPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiAxisTitlesPHAT = New DevExpress.XtraBars.BarSubItem()
        Me.bsiAxisTitlesPVAT = New DevExpress.XtraBars.BarSubItem()
        Me.bbiAxisTitlesPHATNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxisTitlesPHATTitleBelowAxis = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxisTitlesPVATNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxisTitlesPVATRotated = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxisTitlesPVATVertical = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxisTitlesPVATHorizontal = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendShowLegendRight = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendShowLegendTop = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendShowLegendLeft = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendShowLegendBottom = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendOverlayLegendRight = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLegendOverlayLegendLeft = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataLabelsColumnNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataLabelsColumnCenter = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataTableNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataTableShow = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataTableShowWithLegendKeys = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPlotAreaNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPlotAreaShow = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiGridlinesPHG = New DevExpress.XtraBars.BarSubItem()
        Me.bbiGridlinesPHGNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGridlinesPHGMajor = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGridlinesPHGMinor = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGridlinesPHGMajorMinor = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiGridlinesPVG = New DevExpress.XtraBars.BarSubItem()
        Me.bsiAxesPHA = New DevExpress.XtraBars.BarSubItem()
        Me.bsiAxesPVA = New DevExpress.XtraBars.BarSubItem()
        Me.bbiGridlinesPVGNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGridlinesPVGMajor = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGridlinesPVGMinor = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGridlinesPVGMajorMinor = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxesPHANone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxesPHAShowLeftToRight = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxesPHAShowAxisWOLabeling = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxesPHAShowRightToLeft = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxesPVANone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAxesPVAShowDefault = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportHTML = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportMHT = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportXLS = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiExportImage = New DevExpress.XtraBars.BarSubItem()
        Me.bbiExportImageBMP = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportImageGIF = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportImageJPEG = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportImagePNG = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiExportImageTIFF = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.bbiDataLabelsColumnOutsideEnd = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataLabelsPieNone = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataLabelsPieCenter = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiDataLabelsPieOutsideEnd = New DevExpress.XtraBars.BarButtonItem()
        Me.gbiChartStyles = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.gddChartStyles = New DevExpress.XtraBars.Ribbon.GalleryDropDown()
        Me.RibbonPageCategory1 = New DevExpress.XtraBars.Ribbon.RibbonPageCategory()
        Me.bbiColors = New DevExpress.XtraBars.BarButtonItem()
        Me.gddColors = New DevExpress.XtraBars.Ribbon.GalleryDropDown()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rcChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2010 Blue"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.LookUpEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(2, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(39, 20)
        Me.PanelControl1.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Location = New System.Drawing.Point(2, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Style"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(168, 2)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Size = New System.Drawing.Size(300, 20)
        Me.LookUpEdit1.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(137, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Color"
        '
        'gddChartLayouts
        '
        Me.gddChartLayouts.Name = "gddChartLayouts"
        Me.gddChartLayouts.Ribbon = Me.rcChart
        '
        'rcChart
        '
        Me.rcChart.ExpandCollapseItem.Id = 0
        Me.rcChart.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.rcChart.ExpandCollapseItem, Me.bbiChangeChartType, Me.bbiSaveAsTemplate, Me.gbiChartLayouts, Me.bsiChartTitle, Me.bbiChartTitleNone, Me.bbiChartTitleCOT, Me.bbiChartTitleAboveChart, Me.bsiPlotArea, Me.bsiAxisTitles, Me.bsiLegend, Me.bsiDataLabels, Me.bsiDataTable, Me.bsiAxes, Me.bsiGridlines, Me.gddChartType, Me.bbiColors, Me.gddChartStyles, Me.gbiChartStyles, Me.bsiExport, Me.bbiPrintPreview, Me.bsiAxisTitlesPHAT, Me.bsiAxisTitlesPVAT, Me.bbiAxisTitlesPHATNone, Me.bbiAxisTitlesPHATTitleBelowAxis, Me.bbiAxisTitlesPVATNone, Me.bbiAxisTitlesPVATRotated, Me.bbiAxisTitlesPVATVertical, Me.bbiAxisTitlesPVATHorizontal, Me.bbiLegendNone, Me.bbiLegendShowLegendRight, Me.bbiLegendShowLegendTop, Me.bbiLegendShowLegendLeft, Me.bbiLegendShowLegendBottom, Me.bbiLegendOverlayLegendRight, Me.bbiLegendOverlayLegendLeft, Me.bbiDataLabelsColumnNone, Me.bbiDataLabelsColumnCenter, Me.bbiDataTableNone, Me.bbiDataTableShow, Me.bbiDataTableShowWithLegendKeys, Me.bbiPlotAreaNone, Me.bbiPlotAreaShow, Me.bsiGridlinesPHG, Me.bbiGridlinesPHGNone, Me.bbiGridlinesPHGMajor, Me.bbiGridlinesPHGMinor, Me.bbiGridlinesPHGMajorMinor, Me.bsiGridlinesPVG, Me.bsiAxesPHA, Me.bsiAxesPVA, Me.bbiGridlinesPVGNone, Me.bbiGridlinesPVGMajor, Me.bbiGridlinesPVGMinor, Me.bbiGridlinesPVGMajorMinor, Me.bbiAxesPHANone, Me.bbiAxesPHAShowLeftToRight, Me.bbiAxesPHAShowAxisWOLabeling, Me.bbiAxesPHAShowRightToLeft, Me.bbiAxesPVANone, Me.bbiAxesPVAShowDefault, Me.bbiPrint, Me.bbiExportHTML, Me.bbiExportMHT, Me.bbiExportPDF, Me.bbiExportXLS, Me.bsiExportImage, Me.bbiExportImageBMP, Me.bbiExportImageGIF, Me.bbiExportImageJPEG, Me.bbiExportImagePNG, Me.bbiExportImageTIFF})
        Me.rcChart.Location = New System.Drawing.Point(0, 0)
        Me.rcChart.MaxItemId = 210
        Me.rcChart.Name = "rcChart"
        Me.rcChart.OptionsMenuMinWidth = 332
        Me.rcChart.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.RibbonPageCategory1})
        Me.rcChart.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpDesign, Me.rpLayout, Me.rpFormat})
        Me.rcChart.QuickToolbarItemLinks.Add(Me.bbiPrint)
        Me.rcChart.RecommendedRibbonHeight = 88
        Me.rcChart.Size = New System.Drawing.Size(645, 94)
        '
        'bbiChangeChartType
        '
        Me.bbiChangeChartType.Caption = "Change Chart &Type"
        Me.bbiChangeChartType.Id = 1
        Me.bbiChangeChartType.Name = "bbiChangeChartType"
        '
        'bbiSaveAsTemplate
        '
        Me.bbiSaveAsTemplate.Caption = "&Save As Template"
        Me.bbiSaveAsTemplate.Id = 2
        Me.bbiSaveAsTemplate.Name = "bbiSaveAsTemplate"
        '
        'gbiChartLayouts
        '
        Me.gbiChartLayouts.Caption = "Chart Layouts"
        Me.gbiChartLayouts.Gallery.ColumnCount = 7
        Me.gbiChartLayouts.Gallery.GroupCount = 1
        Me.gbiChartLayouts.Gallery.ImageSize = New System.Drawing.Size(63, 58)
        Me.gbiChartLayouts.Gallery.ItemImageLayout = DevExpress.Utils.GalleryItemImageLayout.Center
        Me.gbiChartLayouts.Gallery.ItemImagePadding = New System.Windows.Forms.Padding(3, 2, 2, 2)
        Me.gbiChartLayouts.Gallery.RowCount = 2
        Me.gbiChartLayouts.Gallery.ShowGroupCaption = False
        Me.gbiChartLayouts.Gallery.ShowItemText = True
        Me.gbiChartLayouts.Id = 7
        Me.gbiChartLayouts.Name = "gbiChartLayouts"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "&Save As Template"
        Me.BarButtonItem10.Id = 172
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "&Save As Template"
        Me.BarButtonItem11.Id = 173
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "&Save As Template"
        Me.BarButtonItem12.Id = 174
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'rpDesign
        '
        Me.rpDesign.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgChartType, Me.rpgChartLayouts, Me.rpgChartStyles, Me.rpgExport})
        Me.rpDesign.Name = "rpDesign"
        Me.rpDesign.Text = "Design"
        '
        'rpgChartType
        '
        Me.rpgChartType.AllowTextClipping = False
        Me.rpgChartType.ItemLinks.Add(Me.bbiChangeChartType)
        Me.rpgChartType.ItemLinks.Add(Me.bbiSaveAsTemplate)
        Me.rpgChartType.Name = "rpgChartType"
        Me.rpgChartType.Text = "Type"
        '
        'rpgChartLayouts
        '
        Me.rpgChartLayouts.AllowTextClipping = False
        Me.rpgChartLayouts.ItemLinks.Add(Me.gbiChartLayouts)
        Me.rpgChartLayouts.Name = "rpgChartLayouts"
        Me.rpgChartLayouts.Text = "Chart Layouts"
        '
        'rpgChartStyles
        '
        Me.rpgChartStyles.AllowTextClipping = False
        Me.rpgChartStyles.Name = "rpgChartStyles"
        Me.rpgChartStyles.Text = "Chart Styles"
        '
        'rpLayout
        '
        Me.rpLayout.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.rpgLabels, Me.rpgAxes, Me.rpgBackground})
        Me.rpLayout.Name = "rpLayout"
        Me.rpLayout.Text = "Layout"
        '
        'rpgLabels
        '
        Me.rpgLabels.AllowTextClipping = False
        Me.rpgLabels.ItemLinks.Add(Me.bsiChartTitle)
        Me.rpgLabels.ItemLinks.Add(Me.bsiAxisTitles)
        Me.rpgLabels.ItemLinks.Add(Me.bsiLegend)
        Me.rpgLabels.ItemLinks.Add(Me.bsiDataLabels)
        Me.rpgLabels.ItemLinks.Add(Me.bsiDataTable)
        Me.rpgLabels.Name = "rpgLabels"
        Me.rpgLabels.Text = "Labels"
        '
        'rpgAxes
        '
        Me.rpgAxes.AllowTextClipping = False
        Me.rpgAxes.ItemLinks.Add(Me.bsiAxes)
        Me.rpgAxes.ItemLinks.Add(Me.bsiGridlines)
        Me.rpgAxes.Name = "rpgAxes"
        Me.rpgAxes.Text = "Axes"
        '
        'rpgBackground
        '
        Me.rpgBackground.AllowTextClipping = False
        Me.rpgBackground.ItemLinks.Add(Me.bsiPlotArea)
        Me.rpgBackground.Name = "rpgBackground"
        Me.rpgBackground.Text = "Background"
        '
        'rpFormat
        '
        Me.rpFormat.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2})
        Me.rpFormat.Name = "rpFormat"
        Me.rpFormat.Text = "Format"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.bbiColors)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "RibbonPageGroup2"
        '
        'bsiChartTitle
        '
        Me.bsiChartTitle.Caption = "Chart Title"
        Me.bsiChartTitle.Id = 8
        Me.bsiChartTitle.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiChartTitle.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiChartTitle.LargeWidth = 82
        Me.bsiChartTitle.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiChartTitleNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiChartTitleCOT), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiChartTitleAboveChart)})
        Me.bsiChartTitle.Name = "bsiChartTitle"
        '
        'bbiChartTitleNone
        '
        Me.bbiChartTitleNone.Caption = "&None"
        Me.bbiChartTitleNone.Id = 11
        Me.bbiChartTitleNone.Name = "bbiChartTitleNone"
        '
        'bbiChartTitleCOT
        '
        Me.bbiChartTitleCOT.Caption = "&Centered Overlay Title"
        Me.bbiChartTitleCOT.Id = 37
        Me.bbiChartTitleCOT.Name = "bbiChartTitleCOT"
        '
        'bbiChartTitleAboveChart
        '
        Me.bbiChartTitleAboveChart.Caption = "&Title Above Chart"
        Me.bbiChartTitleAboveChart.Id = 47
        Me.bbiChartTitleAboveChart.Name = "bbiChartTitleAboveChart"
        '
        'bsiPlotArea
        '
        Me.bsiPlotArea.Caption = "Plot Area"
        Me.bsiPlotArea.Id = 17
        Me.bsiPlotArea.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiPlotArea.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiPlotArea.LargeWidth = 82
        Me.bsiPlotArea.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPlotAreaNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPlotAreaShow)})
        Me.bsiPlotArea.Name = "bsiPlotArea"
        '
        'bsiAxisTitles
        '
        Me.bsiAxisTitles.Caption = "Axis Titles"
        Me.bsiAxisTitles.Id = 25
        Me.bsiAxisTitles.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiAxisTitles.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiAxisTitles.LargeWidth = 82
        Me.bsiAxisTitles.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiAxisTitlesPHAT), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiAxisTitlesPVAT)})
        Me.bsiAxisTitles.Name = "bsiAxisTitles"
        '
        'bsiLegend
        '
        Me.bsiLegend.Caption = "Legend"
        Me.bsiLegend.Id = 45
        Me.bsiLegend.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiLegend.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiLegend.LargeWidth = 82
        Me.bsiLegend.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendShowLegendRight), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendShowLegendTop), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendShowLegendLeft), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendShowLegendBottom), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendOverlayLegendRight), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLegendOverlayLegendLeft)})
        Me.bsiLegend.Name = "bsiLegend"
        '
        'bsiDataLabels
        '
        Me.bsiDataLabels.Caption = "Data Labels"
        Me.bsiDataLabels.Id = 53
        Me.bsiDataLabels.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiDataLabels.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiDataLabels.LargeWidth = 82
        Me.bsiDataLabels.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDataLabelsColumnNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDataLabelsColumnCenter), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDataLabelsColumnOutsideEnd)})
        Me.bsiDataLabels.Name = "bsiDataLabels"
        '
        'bsiDataTable
        '
        Me.bsiDataTable.Caption = "Data Table"
        Me.bsiDataTable.Id = 61
        Me.bsiDataTable.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiDataTable.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiDataTable.LargeWidth = 82
        Me.bsiDataTable.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDataTableNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDataTableShow), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiDataTableShowWithLegendKeys)})
        Me.bsiDataTable.Name = "bsiDataTable"
        '
        'bsiAxes
        '
        Me.bsiAxes.Caption = "Axes"
        Me.bsiAxes.Id = 77
        Me.bsiAxes.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiAxes.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiAxes.LargeWidth = 82
        Me.bsiAxes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiAxesPHA), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiAxesPVA)})
        Me.bsiAxes.Name = "bsiAxes"
        '
        'bsiGridlines
        '
        Me.bsiGridlines.Caption = "Gridlines"
        Me.bsiGridlines.Id = 90
        Me.bsiGridlines.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.bsiGridlines.ItemAppearance.Normal.Options.UseForeColor = True
        Me.bsiGridlines.LargeWidth = 82
        Me.bsiGridlines.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiGridlinesPHG), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiGridlinesPVG)})
        Me.bsiGridlines.Name = "bsiGridlines"
        '
        'gddChartType
        '
        Me.gddChartType.Name = "gddChartType"
        Me.gddChartType.Ribbon = Me.rcChart
        '
        'rpgExport
        '
        Me.rpgExport.AllowTextClipping = False
        Me.rpgExport.ItemLinks.Add(Me.bsiExport)
        Me.rpgExport.Name = "rpgExport"
        Me.rpgExport.Text = "Export"
        '
        'bsiExport
        '
        Me.bsiExport.Caption = "Export"
        Me.bsiExport.Id = 167
        Me.bsiExport.LargeGlyph = Global.BELMEVEL.SmartCharts.My.Resources.Resources.PrintXXX32
        Me.bsiExport.LargeWidth = 50
        Me.bsiExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportHTML), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportMHT), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportPDF), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportXLS), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiExportImage)})
        Me.bsiExport.Name = "bsiExport"
        '
        'bbiPrintPreview
        '
        Me.bbiPrintPreview.Caption = "&Export"
        Me.bbiPrintPreview.Id = 170
        Me.bbiPrintPreview.Name = "bbiPrintPreview"
        Me.bbiPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bsiAxisTitlesPHAT
        '
        Me.bsiAxisTitlesPHAT.Caption = "Primary Horizontal Axis Title"
        Me.bsiAxisTitlesPHAT.Id = 26
        Me.bsiAxisTitlesPHAT.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxisTitlesPHATNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxisTitlesPHATTitleBelowAxis)})
        Me.bsiAxisTitlesPHAT.Name = "bsiAxisTitlesPHAT"
        '
        'bsiAxisTitlesPVAT
        '
        Me.bsiAxisTitlesPVAT.Caption = "Primary Vertucal Axis Title"
        Me.bsiAxisTitlesPVAT.Id = 31
        Me.bsiAxisTitlesPVAT.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxisTitlesPVATNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxisTitlesPVATRotated), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxisTitlesPVATVertical), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxisTitlesPVATHorizontal)})
        Me.bsiAxisTitlesPVAT.Name = "bsiAxisTitlesPVAT"
        '
        'bbiAxisTitlesPHATNone
        '
        Me.bbiAxisTitlesPHATNone.Caption = "&None"
        Me.bbiAxisTitlesPHATNone.Id = 27
        Me.bbiAxisTitlesPHATNone.Name = "bbiAxisTitlesPHATNone"
        '
        'bbiAxisTitlesPHATTitleBelowAxis
        '
        Me.bbiAxisTitlesPHATTitleBelowAxis.Caption = "&Title Below Axis"
        Me.bbiAxisTitlesPHATTitleBelowAxis.Id = 29
        Me.bbiAxisTitlesPHATTitleBelowAxis.Name = "bbiAxisTitlesPHATTitleBelowAxis"
        '
        'bbiAxisTitlesPVATNone
        '
        Me.bbiAxisTitlesPVATNone.Caption = "&None"
        Me.bbiAxisTitlesPVATNone.Id = 32
        Me.bbiAxisTitlesPVATNone.Name = "bbiAxisTitlesPVATNone"
        '
        'bbiAxisTitlesPVATRotated
        '
        Me.bbiAxisTitlesPVATRotated.Caption = "&Rotated"
        Me.bbiAxisTitlesPVATRotated.Id = 34
        Me.bbiAxisTitlesPVATRotated.Name = "bbiAxisTitlesPVATRotated"
        '
        'bbiAxisTitlesPVATVertical
        '
        Me.bbiAxisTitlesPVATVertical.Caption = "&Vertical"
        Me.bbiAxisTitlesPVATVertical.Id = 35
        Me.bbiAxisTitlesPVATVertical.Name = "bbiAxisTitlesPVATVertical"
        '
        'bbiAxisTitlesPVATHorizontal
        '
        Me.bbiAxisTitlesPVATHorizontal.Caption = "&Horizontal"
        Me.bbiAxisTitlesPVATHorizontal.Id = 36
        Me.bbiAxisTitlesPVATHorizontal.Name = "bbiAxisTitlesPVATHorizontal"
        '
        'bbiLegendNone
        '
        Me.bbiLegendNone.Caption = "&None"
        Me.bbiLegendNone.Id = 42
        Me.bbiLegendNone.Name = "bbiLegendNone"
        '
        'bbiLegendShowLegendRight
        '
        Me.bbiLegendShowLegendRight.Caption = "Show Legend at &Right"
        Me.bbiLegendShowLegendRight.Id = 43
        Me.bbiLegendShowLegendRight.Name = "bbiLegendShowLegendRight"
        '
        'bbiLegendShowLegendTop
        '
        Me.bbiLegendShowLegendTop.Caption = "Show Legend at &Top"
        Me.bbiLegendShowLegendTop.Id = 48
        Me.bbiLegendShowLegendTop.Name = "bbiLegendShowLegendTop"
        '
        'bbiLegendShowLegendLeft
        '
        Me.bbiLegendShowLegendLeft.Caption = "Show Legend at &Left"
        Me.bbiLegendShowLegendLeft.Id = 49
        Me.bbiLegendShowLegendLeft.Name = "bbiLegendShowLegendLeft"
        '
        'bbiLegendShowLegendBottom
        '
        Me.bbiLegendShowLegendBottom.Caption = "Show Legend at &Bottom"
        Me.bbiLegendShowLegendBottom.Id = 51
        Me.bbiLegendShowLegendBottom.Name = "bbiLegendShowLegendBottom"
        '
        'bbiLegendOverlayLegendRight
        '
        Me.bbiLegendOverlayLegendRight.Caption = "Show Legend at Right, Overlay The Chart"
        Me.bbiLegendOverlayLegendRight.Id = 52
        Me.bbiLegendOverlayLegendRight.Name = "bbiLegendOverlayLegendRight"
        '
        'bbiLegendOverlayLegendLeft
        '
        Me.bbiLegendOverlayLegendLeft.Caption = "Show Legend at Left, Overlay The Chart"
        Me.bbiLegendOverlayLegendLeft.Id = 54
        Me.bbiLegendOverlayLegendLeft.Name = "bbiLegendOverlayLegendLeft"
        '
        'bbiDataLabelsColumnNone
        '
        Me.bbiDataLabelsColumnNone.Caption = "&None"
        Me.bbiDataLabelsColumnNone.Id = 58
        Me.bbiDataLabelsColumnNone.Name = "bbiDataLabelsColumnNone"
        '
        'bbiDataLabelsColumnCenter
        '
        Me.bbiDataLabelsColumnCenter.Caption = "&Center"
        Me.bbiDataLabelsColumnCenter.Id = 63
        Me.bbiDataLabelsColumnCenter.Name = "bbiDataLabelsColumnCenter"
        '
        'bbiDataTableNone
        '
        Me.bbiDataTableNone.Caption = "&None"
        Me.bbiDataTableNone.Id = 64
        Me.bbiDataTableNone.Name = "bbiDataTableNone"
        '
        'bbiDataTableShow
        '
        Me.bbiDataTableShow.Caption = "&Show Data Table"
        Me.bbiDataTableShow.Id = 65
        Me.bbiDataTableShow.Name = "bbiDataTableShow"
        '
        'bbiDataTableShowWithLegendKeys
        '
        Me.bbiDataTableShowWithLegendKeys.Caption = "Show Data Table with &Legend Keys"
        Me.bbiDataTableShowWithLegendKeys.Id = 66
        Me.bbiDataTableShowWithLegendKeys.Name = "bbiDataTableShowWithLegendKeys"
        '
        'bbiPlotAreaNone
        '
        Me.bbiPlotAreaNone.Caption = "&None"
        Me.bbiPlotAreaNone.Id = 80
        Me.bbiPlotAreaNone.Name = "bbiPlotAreaNone"
        '
        'bbiPlotAreaShow
        '
        Me.bbiPlotAreaShow.Caption = "S&how Plot Area"
        Me.bbiPlotAreaShow.Id = 81
        Me.bbiPlotAreaShow.Name = "bbiPlotAreaShow"
        '
        'bsiGridlinesPHG
        '
        Me.bsiGridlinesPHG.Caption = "Primary Horizontal Gridlines"
        Me.bsiGridlinesPHG.Id = 88
        Me.bsiGridlinesPHG.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPHGNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPHGMajor), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPHGMinor), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPHGMajorMinor)})
        Me.bsiGridlinesPHG.Name = "bsiGridlinesPHG"
        '
        'bbiGridlinesPHGNone
        '
        Me.bbiGridlinesPHGNone.Caption = "&None"
        Me.bbiGridlinesPHGNone.Id = 83
        Me.bbiGridlinesPHGNone.Name = "bbiGridlinesPHGNone"
        '
        'bbiGridlinesPHGMajor
        '
        Me.bbiGridlinesPHGMajor.Caption = "Major Gridlines"
        Me.bbiGridlinesPHGMajor.Id = 84
        Me.bbiGridlinesPHGMajor.Name = "bbiGridlinesPHGMajor"
        '
        'bbiGridlinesPHGMinor
        '
        Me.bbiGridlinesPHGMinor.Caption = "Minor Gridlines"
        Me.bbiGridlinesPHGMinor.Id = 85
        Me.bbiGridlinesPHGMinor.Name = "bbiGridlinesPHGMinor"
        '
        'bbiGridlinesPHGMajorMinor
        '
        Me.bbiGridlinesPHGMajorMinor.Caption = "Major & Minor Gridlines"
        Me.bbiGridlinesPHGMajorMinor.Id = 86
        Me.bbiGridlinesPHGMajorMinor.Name = "bbiGridlinesPHGMajorMinor"
        '
        'bsiGridlinesPVG
        '
        Me.bsiGridlinesPVG.Caption = "Primary Vertical Gridlines"
        Me.bsiGridlinesPVG.Id = 89
        Me.bsiGridlinesPVG.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPVGNone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPVGMajor), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPVGMinor), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGridlinesPVGMajorMinor)})
        Me.bsiGridlinesPVG.Name = "bsiGridlinesPVG"
        '
        'bsiAxesPHA
        '
        Me.bsiAxesPHA.Caption = "Primary Horizontal Axis"
        Me.bsiAxesPHA.Id = 92
        Me.bsiAxesPHA.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxesPHANone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxesPHAShowLeftToRight), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxesPHAShowAxisWOLabeling), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxesPHAShowRightToLeft)})
        Me.bsiAxesPHA.Name = "bsiAxesPHA"
        '
        'bsiAxesPVA
        '
        Me.bsiAxesPVA.Caption = "Primary Vertical Axis"
        Me.bsiAxesPVA.Id = 97
        Me.bsiAxesPVA.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxesPVANone), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAxesPVAShowDefault)})
        Me.bsiAxesPVA.Name = "bsiAxesPVA"
        '
        'bbiGridlinesPVGNone
        '
        Me.bbiGridlinesPVGNone.Caption = "&None"
        Me.bbiGridlinesPVGNone.Id = 91
        Me.bbiGridlinesPVGNone.Name = "bbiGridlinesPVGNone"
        '
        'bbiGridlinesPVGMajor
        '
        Me.bbiGridlinesPVGMajor.Caption = "Major Gridlines"
        Me.bbiGridlinesPVGMajor.Id = 93
        Me.bbiGridlinesPVGMajor.Name = "bbiGridlinesPVGMajor"
        '
        'bbiGridlinesPVGMinor
        '
        Me.bbiGridlinesPVGMinor.Caption = "Minor Gridlines"
        Me.bbiGridlinesPVGMinor.Id = 94
        Me.bbiGridlinesPVGMinor.Name = "bbiGridlinesPVGMinor"
        '
        'bbiGridlinesPVGMajorMinor
        '
        Me.bbiGridlinesPVGMajorMinor.Caption = "Major & Minor Gridlines"
        Me.bbiGridlinesPVGMajorMinor.Id = 95
        Me.bbiGridlinesPVGMajorMinor.Name = "bbiGridlinesPVGMajorMinor"
        '
        'bbiAxesPHANone
        '
        Me.bbiAxesPHANone.Caption = "&None"
        Me.bbiAxesPHANone.Id = 98
        Me.bbiAxesPHANone.Name = "bbiAxesPHANone"
        '
        'bbiAxesPHAShowLeftToRight
        '
        Me.bbiAxesPHAShowLeftToRight.Caption = "Show Axis &Left to Right"
        Me.bbiAxesPHAShowLeftToRight.Id = 99
        Me.bbiAxesPHAShowLeftToRight.Name = "bbiAxesPHAShowLeftToRight"
        '
        'bbiAxesPHAShowAxisWOLabeling
        '
        Me.bbiAxesPHAShowAxisWOLabeling.Caption = "Show Axis without &Labeling"
        Me.bbiAxesPHAShowAxisWOLabeling.Id = 102
        Me.bbiAxesPHAShowAxisWOLabeling.Name = "bbiAxesPHAShowAxisWOLabeling"
        '
        'bbiAxesPHAShowRightToLeft
        '
        Me.bbiAxesPHAShowRightToLeft.Caption = "Show Axis &Right to Left"
        Me.bbiAxesPHAShowRightToLeft.Id = 100
        Me.bbiAxesPHAShowRightToLeft.Name = "bbiAxesPHAShowRightToLeft"
        '
        'bbiAxesPVANone
        '
        Me.bbiAxesPVANone.Caption = "&None"
        Me.bbiAxesPVANone.Id = 103
        Me.bbiAxesPVANone.Name = "bbiAxesPVANone"
        '
        'bbiAxesPVAShowDefault
        '
        Me.bbiAxesPVAShowDefault.Caption = "Show Axis &Default"
        Me.bbiAxesPVAShowDefault.Id = 105
        Me.bbiAxesPVAShowDefault.Name = "bbiAxesPVAShowDefault"
        '
        'bbiPrint
        '
        Me.bbiPrint.Caption = "Print"
        Me.bbiPrint.Id = 192
        Me.bbiPrint.LargeGlyph = Global.BELMEVEL.SmartCharts.My.Resources.Resources.PrintXXX32
        Me.bbiPrint.Name = "bbiPrint"
        Me.bbiPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bbiExportHTML
        '
        Me.bbiExportHTML.Caption = "Export to &HTML"
        Me.bbiExportHTML.Id = 193
        Me.bbiExportHTML.Name = "bbiExportHTML"
        '
        'bbiExportMHT
        '
        Me.bbiExportMHT.Caption = "Export to &MHT"
        Me.bbiExportMHT.Id = 194
        Me.bbiExportMHT.Name = "bbiExportMHT"
        '
        'bbiExportPDF
        '
        Me.bbiExportPDF.Caption = "Export to PD&F"
        Me.bbiExportPDF.Id = 195
        Me.bbiExportPDF.Name = "bbiExportPDF"
        '
        'bbiExportXLS
        '
        Me.bbiExportXLS.Caption = "Export to &XLS"
        Me.bbiExportXLS.Id = 196
        Me.bbiExportXLS.Name = "bbiExportXLS"
        '
        'bsiExportImage
        '
        Me.bsiExportImage.Caption = "Export to Image"
        Me.bsiExportImage.Id = 197
        Me.bsiExportImage.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportImageBMP), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportImageGIF), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportImageJPEG), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportImagePNG), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportImageTIFF)})
        Me.bsiExportImage.Name = "bsiExportImage"
        '
        'bbiExportImageBMP
        '
        Me.bbiExportImageBMP.Caption = "BMP"
        Me.bbiExportImageBMP.Id = 198
        Me.bbiExportImageBMP.Name = "bbiExportImageBMP"
        '
        'bbiExportImageGIF
        '
        Me.bbiExportImageGIF.Caption = "GIF"
        Me.bbiExportImageGIF.Id = 199
        Me.bbiExportImageGIF.Name = "bbiExportImageGIF"
        '
        'bbiExportImageJPEG
        '
        Me.bbiExportImageJPEG.Caption = "JPEG"
        Me.bbiExportImageJPEG.Id = 200
        Me.bbiExportImageJPEG.Name = "bbiExportImageJPEG"
        '
        'bbiExportImagePNG
        '
        Me.bbiExportImagePNG.Caption = "PNG"
        Me.bbiExportImagePNG.Id = 201
        Me.bbiExportImagePNG.Name = "bbiExportImagePNG"
        '
        'bbiExportImageTIFF
        '
        Me.bbiExportImageTIFF.Caption = "TIFF"
        Me.bbiExportImageTIFF.Id = 202
        Me.bbiExportImageTIFF.Name = "bbiExportImageTIFF"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "pdf"
        '
        'ChartControl1
        '
        XyDiagram1.AxisY.Range.MaxValueSerializable = "200"
        XyDiagram1.AxisY.Range.MinValueSerializable = "-100"
        XyDiagram1.AxisY.Title.Text = "Profit (m)"
        XyDiagram1.AxisY.Title.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        XyDiagram1.Margins.Left = 2
        XyDiagram1.Margins.Top = 3
        Me.ChartControl1.Diagram = XyDiagram1
        Me.ChartControl1.Location = New System.Drawing.Point(221, 106)
        Me.ChartControl1.Name = "ChartControl1"
        Series1.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
        Series1.Name = "Series 1"
        SideBySideBarSeriesView1.ColorEach = True
        Series1.View = SideBySideBarSeriesView1
        Me.ChartControl1.Series.Add(Series1)
        ChartTitle1.Text = "Chart Title"
        ChartTitle2.Text = "Chart Title"
        ChartTitle3.Text = "Chart Title"
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        Me.ChartControl1.TitleTemplate = ChartTitle3
        Me.ChartControl1.Visible = False
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoComplete = False
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"ViewType.Area", "ViewType.Line", "ViewType.Bar"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'bbiDataLabelsColumnOutsideEnd
        '
        Me.bbiDataLabelsColumnOutsideEnd.Caption = "&Outside End"
        Me.bbiDataLabelsColumnOutsideEnd.Id = 190
        Me.bbiDataLabelsColumnOutsideEnd.Name = "bbiDataLabelsColumnOutsideEnd"
        '
        'bbiDataLabelsPieNone
        '
        Me.bbiDataLabelsPieNone.Caption = "&None"
        Me.bbiDataLabelsPieNone.Id = 206
        Me.bbiDataLabelsPieNone.Name = "bbiDataLabelsPieNone"
        '
        'bbiDataLabelsPieCenter
        '
        Me.bbiDataLabelsPieCenter.Caption = "&Center"
        Me.bbiDataLabelsPieCenter.Id = 207
        Me.bbiDataLabelsPieCenter.Name = "bbiDataLabelsPieCenter"
        '
        'bbiDataLabelsPieOutsideEnd
        '
        Me.bbiDataLabelsPieOutsideEnd.Caption = "&Outside End"
        Me.bbiDataLabelsPieOutsideEnd.Id = 208
        Me.bbiDataLabelsPieOutsideEnd.Name = "bbiDataLabelsPieOutsideEnd"
        '
        'gbiChartStyles
        '
        Me.gbiChartStyles.Caption = "Chart Styles"
        Me.gbiChartStyles.Gallery.ColumnCount = 6
        Me.gbiChartStyles.Gallery.ImageSize = New System.Drawing.Size(63, 58)
        Me.gbiChartStyles.Gallery.ItemImageLayout = DevExpress.Utils.GalleryItemImageLayout.Center
        Me.gbiChartStyles.Gallery.ItemImagePadding = New System.Windows.Forms.Padding(3, 2, 2, 2)
        Me.gbiChartStyles.Gallery.RowCount = 3
        Me.gbiChartStyles.Id = 209
        Me.gbiChartStyles.Name = "gbiChartStyles"
        '
        'gddChartStyles
        '
        Me.gddChartStyles.Name = "gddChartStyles"
        Me.gddChartStyles.Ribbon = Me.rcChart
        '
        'RibbonPageCategory1
        '
        Me.RibbonPageCategory1.Name = "RibbonPageCategory1"
        '
        'bbiColors
        '
        Me.bbiColors.Caption = "Colors"
        Me.bbiColors.Id = 210
        Me.bbiColors.Name = "bbiColors"
        '
        'gddColors
        '
        Me.gddColors.Name = "gddColors"
        Me.gddColors.Ribbon = Me.rcChart
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Export"
        Me.BarButtonItem1.Id = 168
        Me.BarButtonItem1.LargeGlyph = Global.BELMEVEL.SmartCharts.My.Resources.Resources.PrintXXX32
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'frmChartsGallery
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(483, 417)
        Me.Controls.Add(Me.ChartControl1)
        Me.Controls.Add(Me.rcChart)
        Me.Name = "frmChartsGallery"
        Me.Text = "frmChartsGallery"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rcChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gddChartLayouts As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents rcChart As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents bbiChangeChartType As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSaveAsTemplate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gbiChartLayouts As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpDesign As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgChartType As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgChartLayouts As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgChartStyles As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpLayout As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpgLabels As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgAxes As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpgBackground As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents rpFormat As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bsiChartTitle As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiChartTitleNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiChartTitleCOT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiChartTitleAboveChart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiPlotArea As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiAxisTitles As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiLegend As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiDataLabels As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiDataTable As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiAxes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiGridlines As DevExpress.XtraBars.BarSubItem
    Friend WithEvents gddChartType As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents rpgExport As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bsiExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiAxisTitlesPHAT As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiAxisTitlesPVAT As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiAxisTitlesPHATNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxisTitlesPHATTitleBelowAxis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxisTitlesPVATNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxisTitlesPVATRotated As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxisTitlesPVATVertical As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxisTitlesPVATHorizontal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendShowLegendRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendShowLegendTop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendShowLegendLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendShowLegendBottom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendOverlayLegendRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLegendOverlayLegendLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataLabelsColumnNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataLabelsColumnCenter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataTableNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataTableShow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataTableShowWithLegendKeys As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPlotAreaNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPlotAreaShow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiGridlinesPHG As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiGridlinesPHGNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGridlinesPHGMajor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGridlinesPHGMinor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGridlinesPHGMajorMinor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiGridlinesPVG As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiAxesPHA As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiAxesPVA As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiGridlinesPVGNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGridlinesPVGMajor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGridlinesPVGMinor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGridlinesPVGMajorMinor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxesPHANone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxesPHAShowLeftToRight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxesPHAShowAxisWOLabeling As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxesPHAShowRightToLeft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxesPVANone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAxesPVAShowDefault As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportXLS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiExportImage As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiExportImageBMP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportImageGIF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportImageJPEG As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportImagePNG As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportImageTIFF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bbiDataLabelsColumnOutsideEnd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataLabelsPieNone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataLabelsPieCenter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDataLabelsPieOutsideEnd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gbiChartStyles As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents gddChartStyles As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents RibbonPageCategory1 As DevExpress.XtraBars.Ribbon.RibbonPageCategory
    Friend WithEvents bbiColors As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gddColors As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
