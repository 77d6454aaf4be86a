<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<ColorScheme(ENUM_COLORSCHEME.SchemeVS2010)> _
Partial Class BaseSmartReport
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseSmartReport))
        Me.PrintControl1 = New DevExpress.XtraPrinting.Control.PrintControl
        Me.cboViews = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.btnDesigner = New DevExpress.XtraEditors.SimpleButton
        Me.PrintBarManager1 = New DevExpress.XtraPrinting.Preview.PrintBarManager
        Me.PreviewBar1 = New DevExpress.XtraPrinting.Preview.PreviewBar
        Me.PrintPreviewBarItem1 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem2 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem3 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem4 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem5 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem6 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem7 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem8 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem9 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem10 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem11 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.ZoomBarEditItem1 = New DevExpress.XtraPrinting.Preview.ZoomBarEditItem
        Me.PrintPreviewRepositoryItemComboBox1 = New DevExpress.XtraPrinting.Preview.PrintPreviewRepositoryItemComboBox
        Me.PrintPreviewBarItem12 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem13 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem14 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem15 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem16 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem17 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem18 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem19 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarExport = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem21 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem22 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PreviewBar2 = New DevExpress.XtraPrinting.Preview.PreviewBar
        Me.PrintPreviewStaticItem1 = New DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
        Me.PrintPreviewStaticItem2 = New DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
        Me.PrintPreviewStaticItem3 = New DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
        Me.PrintPreviewSubItem1 = New DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
        Me.PrintPreviewSubItem2 = New DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
        Me.PrintPreviewSubItem4 = New DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
        Me.PrintPreviewBarItem23 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.PrintPreviewBarItem24 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
        Me.BarToolbarsListItem1 = New DevExpress.XtraBars.BarToolbarsListItem
        Me.PrintPreviewSubItem3 = New DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.PrintPreviewBarCheckItem1 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem2 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem3 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem4 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem5 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem6 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem7 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem8 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem9 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem10 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem11 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem12 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem13 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem14 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintPreviewBarCheckItem15 = New DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.lblReportName = New DevExpress.XtraEditors.LabelControl
        Me.barPost = New DevExpress.XtraBars.BarButtonItem
        Me.barCustomize = New DevExpress.XtraBars.BarButtonItem
        Me.barFinalisePaySlip = New DevExpress.XtraBars.BarButtonItem
        CType(Me.cboViews.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PrintBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintPreviewRepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintControl1
        '
        Me.PrintControl1.IsMetric = True
        Me.PrintControl1.Name = "PrintControl1"
        Me.PrintControl1.PrintingSystem = Me.PrintingSystem1
        '
        'cboViews
        '
        Me.cboViews.Location = New System.Drawing.Point(12, 12)
        Me.cboViews.Name = "cboViews"
        Me.cboViews.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboViews.Size = New System.Drawing.Size(222, 20)
        Me.cboViews.TabIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnDesigner)
        Me.PanelControl1.Controls.Add(Me.cboViews)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(746, 48)
        Me.PanelControl1.TabIndex = 6
        '
        'btnDesigner
        '
        Me.btnDesigner.Location = New System.Drawing.Point(240, 10)
        Me.btnDesigner.Name = "btnDesigner"
        Me.btnDesigner.Size = New System.Drawing.Size(129, 23)
        Me.btnDesigner.TabIndex = 4
        Me.btnDesigner.Text = "Report Designer"
        '
        'PrintBarManager1
        '
        Me.PrintBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.PreviewBar1, Me.PreviewBar2})
        Me.PrintBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.PrintBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.PrintBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.PrintBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.PrintBarManager1.Form = Me
        Me.PrintBarManager1.Images = Nothing
        Me.PrintBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintPreviewBarItem21, Me.PrintPreviewBarItem22, Me.PrintPreviewBarItem1, Me.PrintPreviewBarItem2, Me.PrintPreviewBarItem3, Me.PrintPreviewBarItem4, Me.PrintPreviewBarItem5, Me.PrintPreviewBarItem6, Me.PrintPreviewBarItem7, Me.PrintPreviewBarItem8, Me.PrintPreviewBarItem9, Me.PrintPreviewBarItem10, Me.PrintPreviewBarItem11, Me.ZoomBarEditItem1, Me.PrintPreviewBarItem12, Me.PrintPreviewBarItem13, Me.PrintPreviewBarItem14, Me.PrintPreviewBarItem15, Me.PrintPreviewBarItem16, Me.PrintPreviewBarItem17, Me.PrintPreviewBarItem18, Me.PrintPreviewBarItem19, Me.PrintPreviewBarExport, Me.PrintPreviewStaticItem1, Me.PrintPreviewStaticItem2, Me.PrintPreviewStaticItem3, Me.PrintPreviewSubItem1, Me.PrintPreviewSubItem2, Me.BarToolbarsListItem1, Me.PrintPreviewSubItem3, Me.PrintPreviewSubItem4, Me.PrintPreviewBarItem23, Me.PrintPreviewBarItem24, Me.PrintPreviewBarCheckItem2, Me.PrintPreviewBarCheckItem3, Me.PrintPreviewBarCheckItem4, Me.PrintPreviewBarCheckItem5, Me.PrintPreviewBarCheckItem6, Me.PrintPreviewBarCheckItem7, Me.PrintPreviewBarCheckItem8, Me.PrintPreviewBarCheckItem9, Me.PrintPreviewBarCheckItem10, Me.PrintPreviewBarCheckItem11, Me.PrintPreviewBarCheckItem12, Me.PrintPreviewBarCheckItem13, Me.PrintPreviewBarCheckItem14, Me.PrintPreviewBarCheckItem15, Me.PrintPreviewBarCheckItem1, Me.barPost, Me.barCustomize, Me.barFinalisePaySlip})
        Me.PrintBarManager1.MaxItemId = 53
        Me.PrintBarManager1.PreviewZoom = 0.75
        Me.PrintBarManager1.PrintControl = Me.PrintControl1
        Me.PrintBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PrintPreviewRepositoryItemComboBox1})
        '
        'PreviewBar1
        '
        Me.PreviewBar1.BarName = "Custom 3"
        Me.PreviewBar1.DockCol = 0
        Me.PreviewBar1.DockRow = 0
        Me.PreviewBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem1)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem2)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem3)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem4)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem5)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem6)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem7)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem8)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem9)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem10)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem11)
        Me.PreviewBar1.Items.Add(Me.ZoomBarEditItem1)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem23)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarItem24)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem8)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem9)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem10)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem11)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem12)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem13)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem14)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem15)
        Me.PreviewBar1.Items.Add(Me.PrintPreviewBarCheckItem1)
        Me.PreviewBar1.Items.Add(Me.barPost)
        Me.PreviewBar1.Items.Add(Me.barCustomize)
        Me.PreviewBar1.Items.Add(Me.barFinalisePaySlip)
        Me.PreviewBar1.OptionsBar.MultiLine = True
        Me.PreviewBar1.OptionsBar.UseWholeRow = True
        '
        'PrintPreviewBarItem1
        '
        Me.PrintPreviewBarItem1.Caption = "Print"
        Me.PrintPreviewBarItem1.Command = DevExpress.XtraPrinting.PrintingCommand.Print
        Me.PrintPreviewBarItem1.Enabled = False
        Me.PrintPreviewBarItem1.Id = 0
        Me.PrintPreviewBarItem1.ImageIndex = 0
        Me.PrintPreviewBarItem1.Name = "PrintPreviewBarItem1"
        '
        'PrintPreviewBarItem2
        '
        Me.PrintPreviewBarItem2.Caption = "Page Setup..."
        Me.PrintPreviewBarItem2.Command = DevExpress.XtraPrinting.PrintingCommand.PageSetup
        Me.PrintPreviewBarItem2.Enabled = False
        Me.PrintPreviewBarItem2.Id = 1
        Me.PrintPreviewBarItem2.ImageIndex = 1
        Me.PrintPreviewBarItem2.Name = "PrintPreviewBarItem2"
        '
        'PrintPreviewBarItem3
        '
        Me.PrintPreviewBarItem3.Caption = "Zoom Out"
        Me.PrintPreviewBarItem3.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomOut
        Me.PrintPreviewBarItem3.Enabled = False
        Me.PrintPreviewBarItem3.Id = 2
        Me.PrintPreviewBarItem3.ImageIndex = 2
        Me.PrintPreviewBarItem3.Name = "PrintPreviewBarItem3"
        '
        'PrintPreviewBarItem4
        '
        Me.PrintPreviewBarItem4.Caption = "Zoom In"
        Me.PrintPreviewBarItem4.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomIn
        Me.PrintPreviewBarItem4.Enabled = False
        Me.PrintPreviewBarItem4.Id = 3
        Me.PrintPreviewBarItem4.ImageIndex = 3
        Me.PrintPreviewBarItem4.Name = "PrintPreviewBarItem4"
        '
        'PrintPreviewBarItem5
        '
        Me.PrintPreviewBarItem5.Caption = "100%"
        Me.PrintPreviewBarItem5.Command = DevExpress.XtraPrinting.PrintingCommand.Zoom100
        Me.PrintPreviewBarItem5.Enabled = False
        Me.PrintPreviewBarItem5.Id = 4
        Me.PrintPreviewBarItem5.ImageIndex = 17
        Me.PrintPreviewBarItem5.Name = "PrintPreviewBarItem5"
        '
        'PrintPreviewBarItem6
        '
        Me.PrintPreviewBarItem6.Caption = "Whole Page"
        Me.PrintPreviewBarItem6.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToWhole
        Me.PrintPreviewBarItem6.Enabled = False
        Me.PrintPreviewBarItem6.Id = 5
        Me.PrintPreviewBarItem6.ImageIndex = 4
        Me.PrintPreviewBarItem6.Name = "PrintPreviewBarItem6"
        '
        'PrintPreviewBarItem7
        '
        Me.PrintPreviewBarItem7.Caption = "Two Pages"
        Me.PrintPreviewBarItem7.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToTwoPages
        Me.PrintPreviewBarItem7.Enabled = False
        Me.PrintPreviewBarItem7.Id = 6
        Me.PrintPreviewBarItem7.ImageIndex = 5
        Me.PrintPreviewBarItem7.Name = "PrintPreviewBarItem7"
        '
        'PrintPreviewBarItem8
        '
        Me.PrintPreviewBarItem8.Caption = "Page Width"
        Me.PrintPreviewBarItem8.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToPageWidth
        Me.PrintPreviewBarItem8.Enabled = False
        Me.PrintPreviewBarItem8.Id = 7
        Me.PrintPreviewBarItem8.ImageIndex = 6
        Me.PrintPreviewBarItem8.Name = "PrintPreviewBarItem8"
        '
        'PrintPreviewBarItem9
        '
        Me.PrintPreviewBarItem9.Caption = "First Page"
        Me.PrintPreviewBarItem9.Command = DevExpress.XtraPrinting.PrintingCommand.FirstPage
        Me.PrintPreviewBarItem9.Enabled = False
        Me.PrintPreviewBarItem9.Id = 8
        Me.PrintPreviewBarItem9.ImageIndex = 7
        Me.PrintPreviewBarItem9.Name = "PrintPreviewBarItem9"
        '
        'PrintPreviewBarItem10
        '
        Me.PrintPreviewBarItem10.Caption = "Previous Page"
        Me.PrintPreviewBarItem10.Command = DevExpress.XtraPrinting.PrintingCommand.PreviousPage
        Me.PrintPreviewBarItem10.Enabled = False
        Me.PrintPreviewBarItem10.Id = 9
        Me.PrintPreviewBarItem10.ImageIndex = 8
        Me.PrintPreviewBarItem10.Name = "PrintPreviewBarItem10"
        '
        'PrintPreviewBarItem11
        '
        Me.PrintPreviewBarItem11.Caption = "Next Page"
        Me.PrintPreviewBarItem11.Command = DevExpress.XtraPrinting.PrintingCommand.NextPage
        Me.PrintPreviewBarItem11.Enabled = False
        Me.PrintPreviewBarItem11.Id = 10
        Me.PrintPreviewBarItem11.ImageIndex = 9
        Me.PrintPreviewBarItem11.Name = "PrintPreviewBarItem11"
        '
        'ZoomBarEditItem1
        '
        Me.ZoomBarEditItem1.Caption = "Zoom"
        Me.ZoomBarEditItem1.Edit = Me.PrintPreviewRepositoryItemComboBox1
        Me.ZoomBarEditItem1.EditValue = "80%"
        Me.ZoomBarEditItem1.Id = 11
        Me.ZoomBarEditItem1.Name = "ZoomBarEditItem1"
        Me.ZoomBarEditItem1.Width = 70
        '
        'PrintPreviewRepositoryItemComboBox1
        '
        Me.PrintPreviewRepositoryItemComboBox1.Items.AddRange(New Object() {"10%", "25%", "50%", "75%", "100%", "150%", "200%", "500%", ""})
        Me.PrintPreviewRepositoryItemComboBox1.Name = "PrintPreviewRepositoryItemComboBox1"
        '
        'PrintPreviewBarItem12
        '
        Me.PrintPreviewBarItem12.Caption = "Last Page"
        Me.PrintPreviewBarItem12.Command = DevExpress.XtraPrinting.PrintingCommand.LastPage
        Me.PrintPreviewBarItem12.Enabled = False
        Me.PrintPreviewBarItem12.Id = 12
        Me.PrintPreviewBarItem12.ImageIndex = 10
        Me.PrintPreviewBarItem12.Name = "PrintPreviewBarItem12"
        '
        'PrintPreviewBarItem13
        '
        Me.PrintPreviewBarItem13.Caption = "Multiple Pages"
        Me.PrintPreviewBarItem13.Command = DevExpress.XtraPrinting.PrintingCommand.ShowMultiplePages
        Me.PrintPreviewBarItem13.Enabled = False
        Me.PrintPreviewBarItem13.Id = 13
        Me.PrintPreviewBarItem13.ImageIndex = 11
        Me.PrintPreviewBarItem13.Name = "PrintPreviewBarItem13"
        '
        'PrintPreviewBarItem14
        '
        Me.PrintPreviewBarItem14.Caption = "Fill Background"
        Me.PrintPreviewBarItem14.Command = DevExpress.XtraPrinting.PrintingCommand.FillBackground
        Me.PrintPreviewBarItem14.Enabled = False
        Me.PrintPreviewBarItem14.Id = 14
        Me.PrintPreviewBarItem14.ImageIndex = 12
        Me.PrintPreviewBarItem14.Name = "PrintPreviewBarItem14"
        '
        'PrintPreviewBarItem15
        '
        Me.PrintPreviewBarItem15.Caption = "Water&mark..."
        Me.PrintPreviewBarItem15.Command = DevExpress.XtraPrinting.PrintingCommand.Watermark
        Me.PrintPreviewBarItem15.Enabled = False
        Me.PrintPreviewBarItem15.Id = 15
        Me.PrintPreviewBarItem15.ImageIndex = 16
        Me.PrintPreviewBarItem15.Name = "PrintPreviewBarItem15"
        '
        'PrintPreviewBarItem16
        '
        Me.PrintPreviewBarItem16.Caption = "E&xport Document..."
        Me.PrintPreviewBarItem16.Command = DevExpress.XtraPrinting.PrintingCommand.ExportFile
        Me.PrintPreviewBarItem16.Enabled = False
        Me.PrintPreviewBarItem16.Id = 16
        Me.PrintPreviewBarItem16.ImageIndex = 13
        Me.PrintPreviewBarItem16.Name = "PrintPreviewBarItem16"
        '
        'PrintPreviewBarItem17
        '
        Me.PrintPreviewBarItem17.Caption = "Sen&d Via E-Mail..."
        Me.PrintPreviewBarItem17.Command = DevExpress.XtraPrinting.PrintingCommand.SendFile
        Me.PrintPreviewBarItem17.Enabled = False
        Me.PrintPreviewBarItem17.Id = 17
        Me.PrintPreviewBarItem17.ImageIndex = 14
        Me.PrintPreviewBarItem17.Name = "PrintPreviewBarItem17"
        '
        'PrintPreviewBarItem18
        '
        Me.PrintPreviewBarItem18.Caption = "&Find..."
        Me.PrintPreviewBarItem18.Command = DevExpress.XtraPrinting.PrintingCommand.Find
        Me.PrintPreviewBarItem18.Enabled = False
        Me.PrintPreviewBarItem18.Id = 18
        Me.PrintPreviewBarItem18.ImageIndex = 22
        Me.PrintPreviewBarItem18.Name = "PrintPreviewBarItem18"
        '
        'PrintPreviewBarItem19
        '
        Me.PrintPreviewBarItem19.Caption = "Open"
        Me.PrintPreviewBarItem19.Command = DevExpress.XtraPrinting.PrintingCommand.OpenFile
        Me.PrintPreviewBarItem19.Enabled = False
        Me.PrintPreviewBarItem19.Id = 19
        Me.PrintPreviewBarItem19.ImageIndex = 18
        Me.PrintPreviewBarItem19.Name = "PrintPreviewBarItem19"
        '
        'PrintPreviewBarExport
        '
        Me.PrintPreviewBarExport.Caption = "Save"
        Me.PrintPreviewBarExport.Command = DevExpress.XtraPrinting.PrintingCommand.SaveFile
        Me.PrintPreviewBarExport.Enabled = False
        Me.PrintPreviewBarExport.Id = 20
        Me.PrintPreviewBarExport.ImageIndex = 19
        Me.PrintPreviewBarExport.Name = "PrintPreviewBarExport"
        '
        'PrintPreviewBarItem21
        '
        Me.PrintPreviewBarItem21.Caption = "&Send To OneNote"
        Me.PrintPreviewBarItem21.Command = DevExpress.XtraPrinting.PrintingCommand.SendToOneNote
        Me.PrintPreviewBarItem21.Enabled = False
        Me.PrintPreviewBarItem21.Id = 21
        Me.PrintPreviewBarItem21.ImageIndex = 20
        Me.PrintPreviewBarItem21.Name = "PrintPreviewBarItem21"
        '
        'PrintPreviewBarItem22
        '
        Me.PrintPreviewBarItem22.Caption = "Document Map"
        Me.PrintPreviewBarItem22.Command = DevExpress.XtraPrinting.PrintingCommand.DocumentMap
        Me.PrintPreviewBarItem22.Enabled = False
        Me.PrintPreviewBarItem22.Id = 22
        Me.PrintPreviewBarItem22.ImageIndex = 15
        Me.PrintPreviewBarItem22.Name = "PrintPreviewBarItem22"
        '
        'PreviewBar2
        '
        Me.PreviewBar2.BarName = "Custom 4"
        Me.PreviewBar2.DockCol = 0
        Me.PreviewBar2.DockRow = 1
        Me.PreviewBar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.PreviewBar2.Items.Add(Me.PrintPreviewStaticItem1)
        Me.PreviewBar2.Items.Add(Me.PrintPreviewStaticItem2)
        Me.PreviewBar2.Items.Add(Me.PrintPreviewStaticItem3)
        Me.PreviewBar2.OptionsBar.AllowQuickCustomization = False
        Me.PreviewBar2.OptionsBar.DisableCustomization = True
        Me.PreviewBar2.OptionsBar.UseWholeRow = True
        Me.PreviewBar2.Text = "Status Bar"
        '
        'PrintPreviewStaticItem1
        '
        Me.PrintPreviewStaticItem1.Alignment = System.Drawing.StringAlignment.Near
        Me.PrintPreviewStaticItem1.Id = 24
        Me.PrintPreviewStaticItem1.Name = "PrintPreviewStaticItem1"
        Me.PrintPreviewStaticItem1.Strings.AddRange(New Object() {"Pages: {0}"})
        '
        'PrintPreviewStaticItem2
        '
        Me.PrintPreviewStaticItem2.Alignment = System.Drawing.StringAlignment.Far
        Me.PrintPreviewStaticItem2.Id = 25
        Me.PrintPreviewStaticItem2.Name = "PrintPreviewStaticItem2"
        '
        'PrintPreviewStaticItem3
        '
        Me.PrintPreviewStaticItem3.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.PrintPreviewStaticItem3.Id = 26
        Me.PrintPreviewStaticItem3.Name = "PrintPreviewStaticItem3"
        Me.PrintPreviewStaticItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.OnlyInCustomizing
        '
        'PrintPreviewSubItem1
        '
        Me.PrintPreviewSubItem1.Caption = "&Page Layout"
        Me.PrintPreviewSubItem1.Id = 27
        Me.PrintPreviewSubItem1.ImageIndex = 29
        Me.PrintPreviewSubItem1.Name = "PrintPreviewSubItem1"
        '
        'PrintPreviewSubItem2
        '
        Me.PrintPreviewSubItem2.Caption = "&Page Background"
        Me.PrintPreviewSubItem2.Id = 28
        Me.PrintPreviewSubItem2.ImageIndex = 23
        Me.PrintPreviewSubItem2.Name = "PrintPreviewSubItem2"
        '
        'PrintPreviewSubItem4
        '
        Me.PrintPreviewSubItem4.Caption = "&Watermark"
        Me.PrintPreviewSubItem4.Id = 30
        Me.PrintPreviewSubItem4.ImageIndex = 21
        Me.PrintPreviewSubItem4.Name = "PrintPreviewSubItem4"
        '
        'PrintPreviewBarItem23
        '
        Me.PrintPreviewBarItem23.Enabled = False
        Me.PrintPreviewBarItem23.Id = 31
        Me.PrintPreviewBarItem23.Name = "PrintPreviewBarItem23"
        '
        'PrintPreviewBarItem24
        '
        Me.PrintPreviewBarItem24.Enabled = False
        Me.PrintPreviewBarItem24.Id = 32
        Me.PrintPreviewBarItem24.Name = "PrintPreviewBarItem24"
        '
        'BarToolbarsListItem1
        '
        Me.BarToolbarsListItem1.Id = 33
        Me.BarToolbarsListItem1.Name = "BarToolbarsListItem1"
        '
        'PrintPreviewSubItem3
        '
        Me.PrintPreviewSubItem3.Caption = "&Infrequently Used Commands"
        Me.PrintPreviewSubItem3.Id = 34
        Me.PrintPreviewSubItem3.Name = "PrintPreviewSubItem3"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 48)
        Me.barDockControlTop.Size = New System.Drawing.Size(746, 34)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 589)
        Me.barDockControlBottom.Size = New System.Drawing.Size(746, 31)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 82)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 507)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(746, 82)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 507)
        '
        'PrintPreviewBarCheckItem1
        '
        Me.PrintPreviewBarCheckItem1.Caption = "Two Pages"
        Me.PrintPreviewBarCheckItem1.Glyph = CType(resources.GetObject("PrintPreviewBarCheckItem1.Glyph"), System.Drawing.Image)
        Me.PrintPreviewBarCheckItem1.Id = 35
        Me.PrintPreviewBarCheckItem1.Name = "PrintPreviewBarCheckItem1"
        '
        'PrintPreviewBarCheckItem2
        '
        Me.PrintPreviewBarCheckItem2.Caption = "Two Pages"
        Me.PrintPreviewBarCheckItem2.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToTwoPages
        Me.PrintPreviewBarCheckItem2.Enabled = False
        Me.PrintPreviewBarCheckItem2.Id = 36
        Me.PrintPreviewBarCheckItem2.ImageIndex = 5
        Me.PrintPreviewBarCheckItem2.Name = "PrintPreviewBarCheckItem2"
        '
        'PrintPreviewBarCheckItem3
        '
        Me.PrintPreviewBarCheckItem3.Caption = "Page Width"
        Me.PrintPreviewBarCheckItem3.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToPageWidth
        Me.PrintPreviewBarCheckItem3.Enabled = False
        Me.PrintPreviewBarCheckItem3.Id = 37
        Me.PrintPreviewBarCheckItem3.ImageIndex = 6
        Me.PrintPreviewBarCheckItem3.Name = "PrintPreviewBarCheckItem3"
        '
        'PrintPreviewBarCheckItem4
        '
        Me.PrintPreviewBarCheckItem4.Caption = "Page Height"
        Me.PrintPreviewBarCheckItem4.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToPageHeigth
        Me.PrintPreviewBarCheckItem4.Enabled = False
        Me.PrintPreviewBarCheckItem4.Id = 38
        Me.PrintPreviewBarCheckItem4.ImageIndex = 35
        Me.PrintPreviewBarCheckItem4.Name = "PrintPreviewBarCheckItem4"
        '
        'PrintPreviewBarCheckItem5
        '
        Me.PrintPreviewBarCheckItem5.Caption = "Multiple Pages"
        Me.PrintPreviewBarCheckItem5.Command = DevExpress.XtraPrinting.PrintingCommand.ShowMultiplePages
        Me.PrintPreviewBarCheckItem5.Enabled = False
        Me.PrintPreviewBarCheckItem5.Id = 39
        Me.PrintPreviewBarCheckItem5.ImageIndex = 11
        Me.PrintPreviewBarCheckItem5.Name = "PrintPreviewBarCheckItem5"
        '
        'PrintPreviewBarCheckItem6
        '
        Me.PrintPreviewBarCheckItem6.Caption = "2x4 Pages"
        Me.PrintPreviewBarCheckItem6.Command = DevExpress.XtraPrinting.PrintingCommand.ShowFacingPagesInRows
        Me.PrintPreviewBarCheckItem6.Enabled = False
        Me.PrintPreviewBarCheckItem6.Id = 41
        Me.PrintPreviewBarCheckItem6.ImageIndex = 37
        Me.PrintPreviewBarCheckItem6.Name = "PrintPreviewBarCheckItem6"
        '
        'PrintPreviewBarCheckItem7
        '
        Me.PrintPreviewBarCheckItem7.Caption = "Facing Pages"
        Me.PrintPreviewBarCheckItem7.Command = DevExpress.XtraPrinting.PrintingCommand.ShowFacingPages
        Me.PrintPreviewBarCheckItem7.Enabled = False
        Me.PrintPreviewBarCheckItem7.Id = 42
        Me.PrintPreviewBarCheckItem7.ImageIndex = 33
        Me.PrintPreviewBarCheckItem7.Name = "PrintPreviewBarCheckItem7"
        '
        'PrintPreviewBarCheckItem8
        '
        Me.PrintPreviewBarCheckItem8.Caption = "50%"
        Me.PrintPreviewBarCheckItem8.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomTo50
        Me.PrintPreviewBarCheckItem8.Enabled = False
        Me.PrintPreviewBarCheckItem8.Id = 43
        Me.PrintPreviewBarCheckItem8.Name = "PrintPreviewBarCheckItem8"
        '
        'PrintPreviewBarCheckItem9
        '
        Me.PrintPreviewBarCheckItem9.Caption = "75%"
        Me.PrintPreviewBarCheckItem9.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomTo75
        Me.PrintPreviewBarCheckItem9.Enabled = False
        Me.PrintPreviewBarCheckItem9.Id = 44
        Me.PrintPreviewBarCheckItem9.Name = "PrintPreviewBarCheckItem9"
        '
        'PrintPreviewBarCheckItem10
        '
        Me.PrintPreviewBarCheckItem10.Caption = "100%"
        Me.PrintPreviewBarCheckItem10.Command = DevExpress.XtraPrinting.PrintingCommand.Zoom100
        Me.PrintPreviewBarCheckItem10.Enabled = False
        Me.PrintPreviewBarCheckItem10.Id = 45
        Me.PrintPreviewBarCheckItem10.Name = "PrintPreviewBarCheckItem10"
        '
        'PrintPreviewBarCheckItem11
        '
        Me.PrintPreviewBarCheckItem11.Caption = "150%"
        Me.PrintPreviewBarCheckItem11.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomTo150
        Me.PrintPreviewBarCheckItem11.Enabled = False
        Me.PrintPreviewBarCheckItem11.Id = 46
        Me.PrintPreviewBarCheckItem11.Name = "PrintPreviewBarCheckItem11"
        '
        'PrintPreviewBarCheckItem12
        '
        Me.PrintPreviewBarCheckItem12.Caption = "200%"
        Me.PrintPreviewBarCheckItem12.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomTo200
        Me.PrintPreviewBarCheckItem12.Enabled = False
        Me.PrintPreviewBarCheckItem12.Id = 47
        Me.PrintPreviewBarCheckItem12.Name = "PrintPreviewBarCheckItem12"
        '
        'PrintPreviewBarCheckItem13
        '
        Me.PrintPreviewBarCheckItem13.Caption = "500%"
        Me.PrintPreviewBarCheckItem13.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomTo500
        Me.PrintPreviewBarCheckItem13.Enabled = False
        Me.PrintPreviewBarCheckItem13.Id = 48
        Me.PrintPreviewBarCheckItem13.Name = "PrintPreviewBarCheckItem13"
        '
        'PrintPreviewBarCheckItem14
        '
        Me.PrintPreviewBarCheckItem14.Caption = "Autosize"
        Me.PrintPreviewBarCheckItem14.Command = DevExpress.XtraPrinting.PrintingCommand.AutoSize
        Me.PrintPreviewBarCheckItem14.Enabled = False
        Me.PrintPreviewBarCheckItem14.Id = 49
        Me.PrintPreviewBarCheckItem14.Name = "PrintPreviewBarCheckItem14"
        '
        'PrintPreviewBarCheckItem15
        '
        Me.PrintPreviewBarCheckItem15.Caption = "Whole Page"
        Me.PrintPreviewBarCheckItem15.Command = DevExpress.XtraPrinting.PrintingCommand.ZoomToWhole
        Me.PrintPreviewBarCheckItem15.Enabled = False
        Me.PrintPreviewBarCheckItem15.Id = 40
        Me.PrintPreviewBarCheckItem15.ImageIndex = 4
        Me.PrintPreviewBarCheckItem15.Name = "PrintPreviewBarCheckItem15"
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.PageMargins.Bottom = 50
        Me.PrintingSystem1.PageMargins.Left = 12
        Me.PrintingSystem1.PageMargins.Right = 12
        Me.PrintingSystem1.PageMargins.Top = 50
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "View"
        Me.LabelControl1.Visible = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "VS2010"
        '
        'lblReportName
        '
        Me.lblReportName.Location = New System.Drawing.Point(10, 12)
        Me.lblReportName.Name = "lblReportName"
        Me.lblReportName.Size = New System.Drawing.Size(91, 13)
        Me.lblReportName.TabIndex = 8
        Me.lblReportName.Text = "ReportName"
        Me.lblReportName.Visible = False
        '
        'barPost
        '
        Me.barPost.Caption = "&Print Post"
        Me.barPost.Id = 50
        Me.barPost.Name = "barPost"
        '
        'barCustomize
        '
        Me.barCustomize.Caption = "&Customize"
        Me.barCustomize.Id = 51
        Me.barCustomize.Name = "barCustomize"
        '
        'barFinalisePaySlip
        '
        Me.barFinalisePaySlip.Caption = "Fina&lise"
        Me.barFinalisePaySlip.Id = 52
        Me.barFinalisePaySlip.Name = "barFinalisePaySlip"
        '
        'BaseSmartReport
        '
        Me.ClientSize = New System.Drawing.Size(746, 620)
        Me.Controls.Add(Me.PrintControl1)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblReportName)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "BaseSmartReport"
        Me.Text = "PaySheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.cboViews.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PrintBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintPreviewRepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintControl1 As DevExpress.XtraPrinting.Control.PrintControl
    Friend WithEvents cboViews As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PrintBarManager1 As DevExpress.XtraPrinting.Preview.PrintBarManager
    Friend WithEvents PreviewBar1 As DevExpress.XtraPrinting.Preview.PreviewBar
    Friend WithEvents PrintPreviewBarItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem5 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem6 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem7 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem8 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem9 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem10 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem11 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents ZoomBarEditItem1 As DevExpress.XtraPrinting.Preview.ZoomBarEditItem
    Friend WithEvents PrintPreviewRepositoryItemComboBox1 As DevExpress.XtraPrinting.Preview.PrintPreviewRepositoryItemComboBox
    Friend WithEvents PrintPreviewBarItem12 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem13 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem14 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem15 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem16 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem17 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem18 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem19 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarExport As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem21 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem22 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PreviewBar2 As DevExpress.XtraPrinting.Preview.PreviewBar
    Friend WithEvents PrintPreviewStaticItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PrintPreviewStaticItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PrintPreviewStaticItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewStaticItem
    Friend WithEvents PrintPreviewSubItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewSubItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewSubItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents PrintPreviewBarItem23 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents PrintPreviewBarItem24 As DevExpress.XtraPrinting.Preview.PrintPreviewBarItem
    Friend WithEvents BarToolbarsListItem1 As DevExpress.XtraBars.BarToolbarsListItem
    Friend WithEvents PrintPreviewSubItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewSubItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrintPreviewBarCheckItem1 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem2 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem3 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem4 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem5 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem6 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem7 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem8 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem9 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem10 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem11 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem12 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem13 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem14 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintPreviewBarCheckItem15 As DevExpress.XtraPrinting.Preview.PrintPreviewBarCheckItem
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblReportName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents barPost As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barFinalisePaySlip As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesigner As DevExpress.XtraEditors.SimpleButton
End Class
