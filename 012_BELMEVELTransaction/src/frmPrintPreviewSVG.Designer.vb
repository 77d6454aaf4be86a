<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintPreviewSVG
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintPreviewSVG))
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.bbiPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiFirst = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiPrevious = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiNext = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiLast = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSinglePage = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiMultiPage = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiZoomOut = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiZoomIn = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiZoom = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.bbiConfigure = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSetup = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem()
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController()
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.PopupControlContainer1 = New BELMEVEL.UI.Controls.MultiPagePopup2()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupControlContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 29)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(863, 599)
        Me.PrintPreviewControl1.TabIndex = 15
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 29)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 599)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(863, 29)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 599)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 628)
        Me.barDockControlBottom.Size = New System.Drawing.Size(863, 0)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(863, 29)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Images = Me.imgImageList1
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiPrint, Me.bbiFirst, Me.bbiPrevious, Me.bbiNext, Me.bbiLast, Me.bbiSinglePage, Me.bbiMultiPage, Me.bbiZoomOut, Me.bbiZoomIn, Me.bbiZoom, Me.bbiConfigure, Me.bbiSetup, Me.bbiClose})
        Me.BarManager1.MaxItemId = 13
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemComboBox2, Me.RepositoryItemTextEdit1})
        '
        'Bar3
        '
        Me.Bar3.BarName = "Menu"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.FloatLocation = New System.Drawing.Point(37, 158)
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiFirst, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiNext), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLast), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSinglePage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMultiPage), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoomOut, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoom), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiConfigure, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSetup), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiClose, True)})
        Me.Bar3.OptionsBar.DisableClose = True
        Me.Bar3.OptionsBar.DisableCustomization = True
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Menu"
        '
        'bbiPrint
        '
        Me.bbiPrint.Caption = "Print"
        Me.bbiPrint.Id = 0
        Me.bbiPrint.ImageIndex = 0
        Me.bbiPrint.Name = "bbiPrint"
        '
        'bbiFirst
        '
        Me.bbiFirst.Caption = "First Page"
        Me.bbiFirst.Id = 1
        Me.bbiFirst.ImageIndex = 1
        Me.bbiFirst.Name = "bbiFirst"
        '
        'bbiPrevious
        '
        Me.bbiPrevious.Caption = "Previous Page"
        Me.bbiPrevious.Id = 2
        Me.bbiPrevious.ImageIndex = 2
        Me.bbiPrevious.Name = "bbiPrevious"
        '
        'bbiNext
        '
        Me.bbiNext.Caption = "Next Page"
        Me.bbiNext.Id = 3
        Me.bbiNext.ImageIndex = 3
        Me.bbiNext.Name = "bbiNext"
        '
        'bbiLast
        '
        Me.bbiLast.Caption = "Last Page"
        Me.bbiLast.Id = 4
        Me.bbiLast.ImageIndex = 4
        Me.bbiLast.Name = "bbiLast"
        '
        'bbiSinglePage
        '
        Me.bbiSinglePage.Caption = "Single Page"
        Me.bbiSinglePage.GroupIndex = 1
        Me.bbiSinglePage.Id = 5
        Me.bbiSinglePage.ImageIndex = 5
        Me.bbiSinglePage.Name = "bbiSinglePage"
        '
        'bbiMultiPage
        '
        Me.bbiMultiPage.Caption = "Multiple Pages"
        Me.bbiMultiPage.GroupIndex = 1
        Me.bbiMultiPage.Id = 6
        Me.bbiMultiPage.ImageIndex = 6
        Me.bbiMultiPage.Name = "bbiMultiPage"
        '
        'bbiZoomOut
        '
        Me.bbiZoomOut.Caption = "Zoom Out"
        Me.bbiZoomOut.Id = 7
        Me.bbiZoomOut.ImageIndex = 7
        Me.bbiZoomOut.Name = "bbiZoomOut"
        '
        'bbiZoomIn
        '
        Me.bbiZoomIn.Caption = "Zoom In"
        Me.bbiZoomIn.Id = 8
        Me.bbiZoomIn.ImageIndex = 8
        Me.bbiZoomIn.Name = "bbiZoomIn"
        '
        'bbiZoom
        '
        Me.bbiZoom.Caption = "Zoom"
        Me.bbiZoom.Edit = Me.RepositoryItemComboBox1
        Me.bbiZoom.Id = 9
        Me.bbiZoom.Name = "bbiZoom"
        Me.bbiZoom.Width = 100
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'bbiConfigure
        '
        Me.bbiConfigure.Caption = "Configure"
        Me.bbiConfigure.Id = 10
        Me.bbiConfigure.ImageIndex = 9
        Me.bbiConfigure.Name = "bbiConfigure"
        '
        'bbiSetup
        '
        Me.bbiSetup.Caption = "Setup"
        Me.bbiSetup.Id = 11
        Me.bbiSetup.ImageIndex = 10
        Me.bbiSetup.Name = "bbiSetup"
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "Exit"
        Me.bbiClose.Id = 12
        Me.bbiClose.ImageIndex = 11
        Me.bbiClose.Name = "bbiClose"
        '
        'DefaultBarAndDockingController1
        '
        Me.DefaultBarAndDockingController1.AppearancesBar.MenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DefaultBarAndDockingController1.AppearancesBar.MenuItem.BorderColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(99, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.DefaultBarAndDockingController1.AppearancesBar.MenuItem.ForeColor = System.Drawing.Color.Black
        Me.DefaultBarAndDockingController1.AppearancesBar.MenuItem.Options.UseBackColor = True
        Me.DefaultBarAndDockingController1.AppearancesBar.MenuItem.Options.UseBorderColor = True
        Me.DefaultBarAndDockingController1.AppearancesBar.MenuItem.Options.UseForeColor = True
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Font Size"
        Me.BarEditItem2.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem2.Id = 2
        Me.BarEditItem2.Name = "BarEditItem2"
        Me.BarEditItem2.Width = 85
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.EditValueChangedDelay = 10000
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PopupControlContainer1
        '
        Me.PopupControlContainer1.Location = New System.Drawing.Point(280, 59)
        Me.PopupControlContainer1.Name = "PopupControlContainer1"
        Me.PopupControlContainer1.Size = New System.Drawing.Size(208, 127)
        Me.PopupControlContainer1.TabIndex = 0
        Me.PopupControlContainer1.Visible = False
        '
        'frmPrintPreviewSVG
        '
        Me.ClientSize = New System.Drawing.Size(863, 628)
        Me.Controls.Add(Me.PopupControlContainer1)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmPrintPreviewSVG"
        Me.Text = "Print Preview"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupControlContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents BarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents BarItem2 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents BarItem4 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents BarItem5 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Protected WithEvents ComboBoxBarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.ComboBoxBarItem
    Protected WithEvents imgImageList1 As System.Windows.Forms.ImageList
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
End Class
