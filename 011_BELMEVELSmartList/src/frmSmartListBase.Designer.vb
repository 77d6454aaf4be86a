<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmartListBase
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSmartListBase))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.GridView1 = New BELMEVEL.SmartList.MyGridView
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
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
        Me.BarButtonItem27 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem28 = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem5 = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem29 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem30 = New DevExpress.XtraBars.BarButtonItem
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.EmbeddedNavigator.AccessibleName = ""
        Me.grd.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.ImageLocation = DevExpress.XtraEditors.Controls.ImageLocation.MiddleCenter
        Me.grd.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grd.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grd.EmbeddedNavigator.TextStringFormat = "Record {0} of {1}"
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1})
        Me.grd.Size = New System.Drawing.Size(924, 459)
        Me.grd.TabIndex = 0
        Me.grd.Text = "Detail Grid"
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Money Twins"
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Caption = "Evil"
        Me.RibbonGalleryBarItem1.Id = 9
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.lblTitle)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(5, 5)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(929, 37)
        Me.PanelControl2.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Location = New System.Drawing.Point(6, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(4, 17)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = " "
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grd)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(5, 47)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(929, 459)
        Me.PanelControl1.TabIndex = 12
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 506)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(939, 5)
        Me.SplitterControl1.TabIndex = 6
        Me.SplitterControl1.TabStop = False
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.AppearancesBar.ItemsFont.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.BarAndDockingController1.AppearancesBar.ItemsFont.Options.UseFont = True
        Me.BarAndDockingController1.LookAndFeel.SkinName = "Money Twins"
        '
        'BarManager1
        '
        Me.BarManager1.AllowQuickCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDefault})
        Me.BarManager1.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Categories", New System.Guid("6677e2b5-e344-469b-988b-fd0fb0f2851b"))})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonSave1, Me.BarButtonPrint1, Me.BarButtonPreview1, Me.BarSubExport1, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem19, Me.BarButtonColumnChooser1, Me.BarButtonFilter1, Me.BarButtonItem22, Me.BarButtonFullExpand1, Me.BarButtonFullCollapse1, Me.BarButtonRefresh, Me.BarButtonClose1, Me.BarButtonItem27, Me.BarButtonItem28, Me.BarSubItem5, Me.BarSubItem6, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem17, Me.BarButtonItem18})
        Me.BarManager1.MainMenu = Me.BarDefault
        Me.BarManager1.MaxItemId = 30
        Me.BarManager1.StatusBar = Nothing
        '
        'BarDefault
        '
        Me.BarDefault.BarName = "Tools"
        Me.BarDefault.DockCol = 0
        Me.BarDefault.DockRow = 0
        Me.BarDefault.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDefault.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonClose1)})
        Me.BarDefault.OptionsBar.AllowCustomization = False
        Me.BarDefault.OptionsBar.AutoPopupMouseOver = True
        Me.BarDefault.OptionsBar.DrawBorder = False
        Me.BarDefault.OptionsBar.DrawDragBorder = False
        Me.BarDefault.OptionsBar.RotateWhenVertical = False
        Me.BarDefault.OptionsBar.UseWholeRow = True
        Me.BarDefault.Text = "Tools"
        '
        'BarButtonSave1
        '
        Me.BarButtonSave1.Caption = "Save"
        Me.BarButtonSave1.Category = "Categories"
        Me.BarButtonSave1.ImageIndex = 0
        Me.BarButtonSave1.Id = 0
        Me.BarButtonSave1.Name = "BarButtonSave1"
        '
        'BarButtonPrint1
        '
        Me.BarButtonPrint1.Caption = "Print"
        Me.BarButtonPrint1.Enabled = False
        Me.BarButtonPrint1.ImageIndex = 3
        Me.BarButtonPrint1.Id = 1
        Me.BarButtonPrint1.Name = "BarButtonPrint1"
        '
        'BarButtonPreview1
        '
        Me.BarButtonPreview1.Caption = "Preview"
        Me.BarButtonPreview1.Enabled = False
        Me.BarButtonPreview1.ImageIndex = 4
        Me.BarButtonPreview1.Id = 4
        Me.BarButtonPreview1.Name = "BarButtonPreview1"
        '
        'BarSubExport1
        '
        Me.BarSubExport1.Caption = "Export"
        Me.BarSubExport1.Enabled = False
        Me.BarSubExport1.Id = 5
        Me.BarSubExport1.ImageIndex = 7
        Me.BarSubExport1.Name = "BarSubExport1"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Rich text"
        Me.BarButtonItem14.Id = 7
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Text"
        Me.BarButtonItem15.Id = 8
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Html"
        Me.BarButtonItem16.Id = 11
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "cvs"
        Me.BarButtonItem17.Id = 28
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "NVO"
        Me.BarButtonItem18.Id = 29
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "xml"
        Me.BarButtonItem19.Id = 15
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'BarButtonColumnChooser1
        '
        Me.BarButtonColumnChooser1.Caption = "Columns Chooser"
        Me.BarButtonColumnChooser1.ImageIndex = 9
        Me.BarButtonColumnChooser1.Name = "BarButtonColumnChooser1"
        '
        'BarButtonFilter1
        '
        Me.BarButtonFilter1.Caption = "Group by Box"
        Me.BarButtonFilter1.ImageIndex = 10
        Me.BarButtonFilter1.Name = "BarButtonFilter1"
        Me.BarButtonFilter1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Auto Filter Row"
        Me.BarButtonItem22.Id = 18
        Me.BarButtonItem22.ImageIndex = 10
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'BarButtonFullExpand1
        '
        Me.BarButtonFullExpand1.Caption = "Full Expand"
        Me.BarButtonFullExpand1.ImageIndex = 11
        Me.BarButtonFullExpand1.Name = "BarButtonFullExpand1"
        '
        'BarButtonFullCollapse1
        '
        Me.BarButtonFullCollapse1.Caption = "Full Collapse"
        Me.BarButtonFullCollapse1.ImageIndex = 12
        Me.BarButtonFullCollapse1.Name = "BarButtonFullCollapse1"
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.Caption = "Refresh"
        Me.BarButtonRefresh.ImageIndex = 14
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        '
        'BarButtonClose1
        '
        Me.BarButtonClose1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.BarButtonClose1.Caption = "Close"
        Me.BarButtonClose1.ImageIndex = 15
        Me.BarButtonClose1.Name = "BarButtonClose1"
        Me.BarButtonClose1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(939, 36)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 511)
        Me.BarDockControl2.Size = New System.Drawing.Size(939, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 36)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 475)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(939, 36)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 475)
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "rich text"
        Me.BarButtonItem27.Id = 20
        Me.BarButtonItem27.Name = "BarButtonItem27"
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "text"
        Me.BarButtonItem28.Id = 21
        Me.BarButtonItem28.Name = "BarButtonItem28"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.Caption = "Treeview"
        Me.BarSubItem5.Id = 22
        Me.BarSubItem5.ImageIndex = 7
        Me.BarSubItem5.Name = "BarSubItem5"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "Gridview"
        Me.BarSubItem6.Id = 23
        Me.BarSubItem6.ImageIndex = 7
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "html"
        Me.BarButtonItem29.Id = 24
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "xml"
        Me.BarButtonItem30.Id = 25
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'frmSmartListBase
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(939, 511)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSmartListBase"
        Me.Padding = New System.Windows.Forms.Padding(5)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As MyGridView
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
    Protected WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
