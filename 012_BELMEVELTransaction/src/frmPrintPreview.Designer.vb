Partial Class frmPrintPreview
    Inherits System.Windows.Forms.Form

#Region " Controls Declared "

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Private components As System.ComponentModel.IContainer
    Protected WithEvents BarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents BarItem2 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents BarItem4 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents BarItem5 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents ComboBoxBarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.ComboBoxBarItem
    Protected WithEvents imgImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents butApply As Landevel.UI.XpButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As Landevel.UI.XpListBox
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents bbiPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiFirst As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPrevious As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLast As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSinglePage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMultiPage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiZoomOut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiZoomIn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiZoom As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bbiConfigure As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSetup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultBarAndDockingController1 As DevExpress.XtraBars.DefaultBarAndDockingController
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PopupControlContainer1 As BELMEVEL.UI.Controls.MultiPagePopup2
#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintPreview))
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.BarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem2 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem4 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem5 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.ComboBoxBarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.ComboBoxBarItem
        Me.imgImageList1 = New System.Windows.Forms.ImageList
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.butApply = New Landevel.UI.XpButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.ListBox1 = New Landevel.UI.XpListBox
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.bbiPrint = New DevExpress.XtraBars.BarButtonItem
        Me.bbiFirst = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPrevious = New DevExpress.XtraBars.BarButtonItem
        Me.bbiNext = New DevExpress.XtraBars.BarButtonItem
        Me.bbiLast = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSinglePage = New DevExpress.XtraBars.BarButtonItem
        Me.bbiMultiPage = New DevExpress.XtraBars.BarButtonItem
        Me.bbiZoomOut = New DevExpress.XtraBars.BarButtonItem
        Me.bbiZoomIn = New DevExpress.XtraBars.BarButtonItem
        Me.bbiZoom = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.bbiConfigure = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSetup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.PopupControlContainer1 = New BELMEVEL.UI.Controls.MultiPagePopup2
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(536, 66)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(2, 335)
        Me.Splitter1.TabIndex = 13
        Me.Splitter1.TabStop = False
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "BarSubItem1"
        Me.BarSubItem1.Id = 36
        Me.BarSubItem1.ImageIndex = 3
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 37
        Me.BarButtonItem1.ImageIndex = 3
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarItem1
        '
        Me.BarItem1.ButtonText = Resources.GetString("BarItem1.ButtonText")
        Me.BarItem1.Enabled = False
        '
        'BarItem2
        '
        Me.BarItem2.Enabled = False
        Me.BarItem2.ImageIndex = 2
        Me.BarItem2.ToolTipText = Resources.GetString("BarItem2.ToolTipText")
        '
        'BarItem4
        '
        Me.BarItem4.Enabled = False
        Me.BarItem4.ImageIndex = 4
        Me.BarItem4.ToolTipText = Resources.GetString("BarItem4.ToolTipText")
        '
        'BarItem5
        '
        Me.BarItem5.Enabled = False
        Me.BarItem5.ImageIndex = 5
        Me.BarItem5.ToolTipText = Resources.GetString("BarItem5.ToolTipText")
        '
        'ComboBoxBarItem1
        '
        Me.ComboBoxBarItem1.ComboBoxWidth = 100
        Me.ComboBoxBarItem1.ElementListButtonState = Syncfusion.Windows.Forms.Tools.XPMenus.ElementListButtonState.Disabled
        '
        'imgImageList1
        '
        Me.imgImageList1.ImageStream = CType(resources.GetObject("imgImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImageList1.TransparentColor = System.Drawing.Color.Silver
        Me.imgImageList1.Images.SetKeyName(0, "")
        Me.imgImageList1.Images.SetKeyName(1, "")
        Me.imgImageList1.Images.SetKeyName(2, "")
        Me.imgImageList1.Images.SetKeyName(3, "")
        Me.imgImageList1.Images.SetKeyName(4, "")
        Me.imgImageList1.Images.SetKeyName(5, "")
        Me.imgImageList1.Images.SetKeyName(6, "")
        Me.imgImageList1.Images.SetKeyName(7, "")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.butApply)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(536, 335)
        Me.Panel1.TabIndex = 17
        Me.Panel1.Visible = False
        '
        'butApply
        '
        Me.butApply.BackColor = System.Drawing.Color.WhiteSmoke
        Me.butApply.Icon = Nothing
        Me.butApply.Location = New System.Drawing.Point(216, 315)
        Me.butApply.Name = "butApply"
        Me.butApply.PaintBackColor = True
        Me.butApply.Size = New System.Drawing.Size(72, 24)
        Me.butApply.TabIndex = 8
        Me.butApply.Text = "Apply"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(248, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Select one of the following templates:"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBox1.MultiSelectColor = System.Drawing.Color.SkyBlue
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionType = Landevel.UI.XpListBox.MultiSelectType.String
        Me.ListBox1.Size = New System.Drawing.Size(520, 290)
        Me.ListBox1.TabIndex = 6
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 66)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(716, 335)
        Me.PrintPreviewControl1.TabIndex = 18
        Me.PrintPreviewControl1.UseAntiAlias = True
        Me.PrintPreviewControl1.Zoom = 0.5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(716, 66)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 401)
        Me.barDockControlBottom.Size = New System.Drawing.Size(716, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 66)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 335)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(716, 66)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 335)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiPrint, Me.bbiClose, Me.bbiFirst, Me.bbiPrevious, Me.bbiSetup, Me.bbiNext, Me.bbiLast, Me.bbiSinglePage, Me.bbiConfigure, Me.bbiMultiPage, Me.bbiZoomOut, Me.bbiZoomIn, Me.bbiZoom})
        Me.BarManager1.MaxItemId = 13
        '
        'Bar3
        '
        Me.Bar3.BarName = "Tools"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrint, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiFirst, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiNext), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLast), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSinglePage), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMultiPage), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiConfigure), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSetup, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiClose, DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu, True)})
        Me.Bar3.Text = "Tools"
        Me.Bar3.Visible = False
        '
        'bbiPrint
        '
        Me.bbiPrint.Caption = "&Print"
        Me.bbiPrint.Glyph = CType(resources.GetObject("bbiPrint.Glyph"), System.Drawing.Bitmap)
        Me.bbiPrint.Id = 0
        Me.bbiPrint.Name = "bbiPrint"
        '
        'bbiFirst
        '
        Me.bbiFirst.Caption = "&First Page"
        Me.bbiFirst.Glyph = CType(resources.GetObject("bbiFirst.Glyph"), System.Drawing.Bitmap)
        Me.bbiFirst.Id = 1
        Me.bbiFirst.Name = "bbiFirst"
        '
        'bbiPrevious
        '
        Me.bbiPrevious.Caption = "Pre&vious Page"
        Me.bbiPrevious.Glyph = CType(resources.GetObject("bbiPrevious.Glyph"), System.Drawing.Bitmap)
        Me.bbiPrevious.Id = 4
        Me.bbiPrevious.Name = "bbiPrevious"
        '
        'bbiNext
        '
        Me.bbiNext.Caption = "&Next Page"
        Me.bbiNext.Glyph = CType(resources.GetObject("bbiNext.Glyph"), System.Drawing.Bitmap)
        Me.bbiNext.Id = 5
        Me.bbiNext.Name = "bbiNext"
        '
        'bbiLast
        '
        Me.bbiLast.Caption = "&Last Page"
        Me.bbiLast.Glyph = CType(resources.GetObject("bbiLast.Glyph"), System.Drawing.Bitmap)
        Me.bbiLast.Id = 6
        Me.bbiLast.Name = "bbiLast"
        '
        'bbiSinglePage
        '
        Me.bbiSinglePage.Caption = "One Page"
        Me.bbiSinglePage.Glyph = CType(resources.GetObject("bbiSinglePage.Glyph"), System.Drawing.Bitmap)
        Me.bbiSinglePage.Id = 7
        Me.bbiSinglePage.Name = "bbiSinglePage"
        '
        'bbiMultiPage
        '
        Me.bbiMultiPage.Caption = "&Multiple Pages"
        Me.bbiMultiPage.Glyph = CType(resources.GetObject("bbiMultiPage.Glyph"), System.Drawing.Bitmap)
        Me.bbiMultiPage.Id = 9
        Me.bbiMultiPage.Name = "bbiMultiPage"
        '
        'bbiZoomOut
        '
        Me.bbiZoomOut.Caption = "Zoom Out"
        Me.bbiZoomOut.Glyph = CType(resources.GetObject("bbiZoomOut.Glyph"), System.Drawing.Bitmap)
        Me.bbiZoomOut.Id = 10
        Me.bbiZoomOut.Name = "bbiZoomOut"
        '
        'bbiZoomIn
        '
        Me.bbiZoomIn.Caption = "Zoom In"
        Me.bbiZoomIn.Glyph = CType(resources.GetObject("bbiZoomIn.Glyph"), System.Drawing.Bitmap)
        Me.bbiZoomIn.Id = 11
        Me.bbiZoomIn.Name = "bbiZoomIn"
        '
        'bbiZoom
        '
        Me.bbiZoom.Caption = "Zoom"
        Me.bbiZoom.Edit = Me.RepositoryItemComboBox1
        Me.bbiZoom.EditValue = "50%"
        Me.bbiZoom.Id = 12
        Me.bbiZoom.Name = "bbiZoom"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"500%", "200%", "150%", "100%", "75%", "50%", "25%", "10%"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'bbiConfigure
        '
        Me.bbiConfigure.Caption = "Configure"
        Me.bbiConfigure.Glyph = CType(resources.GetObject("bbiConfigure.Glyph"), System.Drawing.Bitmap)
        Me.bbiConfigure.Id = 8
        Me.bbiConfigure.Name = "bbiConfigure"
        '
        'bbiSetup
        '
        Me.bbiSetup.Caption = "Page Set&up..."
        Me.bbiSetup.Glyph = CType(resources.GetObject("bbiSetup.Glyph"), System.Drawing.Bitmap)
        Me.bbiSetup.Id = 3
        Me.bbiSetup.Name = "bbiSetup"
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "&Close"
        Me.bbiClose.Glyph = CType(resources.GetObject("bbiClose.Glyph"), System.Drawing.Bitmap)
        Me.bbiClose.Id = 2
        Me.bbiClose.Name = "bbiClose"
        '
        'DefaultBarAndDockingController1
        '
        Me.DefaultBarAndDockingController1.ImageStream = CType(resources.GetObject("DefaultBarAndDockingController1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "BarEditItem2"
        Me.BarEditItem2.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem2.Id = 7
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PopupControlContainer1
        '
        Me.PopupControlContainer1.BackColor = System.Drawing.Color.Transparent
        Me.PopupControlContainer1.Key = ""
        Me.PopupControlContainer1.Location = New System.Drawing.Point(136, 148)
        Me.PopupControlContainer1.Name = "PopupControlContainer1"
        Me.PopupControlContainer1.Size = New System.Drawing.Size(464, 136)
        Me.PopupControlContainer1.TabIndex = 19
        Me.PopupControlContainer1.Visible = False
        '
        'frmPrintPreview
        '
        Me.ClientSize = New System.Drawing.Size(716, 401)
        Me.Controls.Add(Me.PopupControlContainer1)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = Nothing
        Me.KeyPreview = True
        Me.Name = "frmPrintPreview"
        Me.Text = "Print Preview"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
