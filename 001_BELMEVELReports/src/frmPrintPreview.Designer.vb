Partial Class frmPrintPreview

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents bbiConfigure As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents bbiSetup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DefaultBarAndDockingController1 As DevExpress.XtraBars.DefaultBarAndDockingController
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PopupControlContainer1 As BELMEVEL.UI.Controls.MultiPagePopup2
    Protected WithEvents ppvPrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Protected WithEvents pageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Protected WithEvents imgImageList1 As System.Windows.Forms.ImageList
    Protected WithEvents printDialog1 As System.Windows.Forms.PrintDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintPreview))
        Me.pageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.imgImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.printDialog1 = New System.Windows.Forms.PrintDialog
        Me.ppvPrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.BarManager1 = New DevExpress.XtraBars.BarManager
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.bbiSetup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPrint = New DevExpress.XtraBars.BarButtonItem
        Me.bbiFirst = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPrevious = New DevExpress.XtraBars.BarButtonItem
        Me.bbiNext = New DevExpress.XtraBars.BarButtonItem
        Me.bbiLast = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSinglePage = New DevExpress.XtraBars.BarButtonItem
        Me.bbiMultiPage = New DevExpress.XtraBars.BarButtonItem
        Me.bbiZoom = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.bbiZoomOut = New DevExpress.XtraBars.BarButtonItem
        Me.bbiZoomIn = New DevExpress.XtraBars.BarButtonItem
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem
        Me.bbiConfigure = New DevExpress.XtraBars.BarButtonItem
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.PopupControlContainer1 = New BELMEVEL.UI.Controls.MultiPagePopup2
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DefaultBarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pageSetupDialog1
        '
        Me.pageSetupDialog1.PageSettings = New System.Drawing.Printing.PageSettings
        '
        'imgImageList1
        '
        Me.imgImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgImageList1.ImageStream = CType(resources.GetObject("imgImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImageList1.TransparentColor = System.Drawing.Color.White
        '
        'printDialog1
        '
        Me.printDialog1.AllowPrintToFile = False
        '
        'ppvPrintPreviewControl1
        '
        Me.ppvPrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ppvPrintPreviewControl1.Location = New System.Drawing.Point(0, 49)
        Me.ppvPrintPreviewControl1.Name = "ppvPrintPreviewControl1"
        Me.ppvPrintPreviewControl1.Size = New System.Drawing.Size(869, 490)
        Me.ppvPrintPreviewControl1.TabIndex = 0
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiSetup, Me.bbiPrint, Me.bbiFirst, Me.bbiPrevious, Me.bbiNext, Me.bbiLast, Me.bbiSinglePage, Me.bbiMultiPage, Me.bbiZoom, Me.bbiZoomOut, Me.bbiZoomIn, Me.bbiClose, Me.bbiConfigure})
        Me.BarManager1.MaxItemId = 25
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemComboBox2, Me.RepositoryItemTextEdit1})
        '
        'Bar3
        '
        Me.Bar3.BarName = "Tools"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSetup), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrint, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiFirst, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPrevious), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiNext), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLast), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSinglePage, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMultiPage), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoom, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoomOut), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiZoomIn), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiClose)})
        '
        'bbiSetup
        '
        Me.bbiSetup.Caption = "Page Setup..."
        Me.bbiSetup.Id = 11
        Me.bbiSetup.Name = "bbiSetup"
        '
        'bbiPrint
        '
        Me.bbiPrint.Caption = "Print.."
        Me.bbiPrint.Enabled = False
        Me.bbiPrint.Id = 1
        Me.bbiPrint.Name = "bbiPrint"
        '
        'bbiFirst
        '
        Me.bbiFirst.Caption = "First Page"
        Me.bbiFirst.Id = 2
        Me.bbiFirst.Name = "bbiFirst"
        '
        'bbiPrevious
        '
        Me.bbiPrevious.Caption = "Previous Page"
        Me.bbiPrevious.Id = 3
        Me.bbiPrevious.Name = "bbiPrevious"
        '
        'bbiNext
        '
        Me.bbiNext.Caption = "Next Page"
        Me.bbiNext.Id = 4
        Me.bbiNext.Name = "bbiNext"
        '
        'bbiLast
        '
        Me.bbiLast.Caption = "Last Page"
        Me.bbiLast.Id = 5
        Me.bbiLast.Name = "bbiLast"
        '
        'bbiSinglePage
        '
        Me.bbiSinglePage.Caption = "Single Page"
        Me.bbiSinglePage.Id = 6
        Me.bbiSinglePage.Name = "bbiSinglePage"
        '
        'bbiMultiPage
        '
        Me.bbiMultiPage.Caption = "Multiple Page"
        Me.bbiMultiPage.Id = 7
        Me.bbiMultiPage.Name = "bbiMultiPage"
        '
        'bbiZoom
        '
        Me.bbiZoom.Edit = Me.RepositoryItemComboBox1
        Me.bbiZoom.Id = 8
        Me.bbiZoom.Name = "bbiZoom"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {"10", "25", "50", "75", "100", "200", "500"})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'bbiZoomOut
        '
        Me.bbiZoomOut.Caption = "Zoom Out"
        Me.bbiZoomOut.Id = 9
        Me.bbiZoomOut.Name = "bbiZoomOut"
        '
        'bbiZoomIn
        '
        Me.bbiZoomIn.Caption = "Zoom In"
        Me.bbiZoomIn.Id = 10
        Me.bbiZoomIn.Name = "bbiZoomIn"
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "E&xit"
        Me.bbiClose.Id = 12
        Me.bbiClose.Name = "bbiClose"
        '
        'bbiConfigure
        '
        Me.bbiConfigure.Caption = "Configure..."
        Me.bbiConfigure.Id = 24
        Me.bbiConfigure.Name = "bbiConfigure"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(869, 49)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 539)
        Me.barDockControlBottom.Size = New System.Drawing.Size(869, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 49)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 490)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Location = New System.Drawing.Point(869, 49)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 490)
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.EditMask = "\d+(\.\d{0,True})?%?"
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'PopupControlContainer1
        '
        Me.PopupControlContainer1.Location = New System.Drawing.Point(16, 24)
        Me.PopupControlContainer1.LookAndFeel.SkinName = "Office 2007 Blue"
        Me.PopupControlContainer1.Name = "PopupControlContainer1"
        Me.PopupControlContainer1.Size = New System.Drawing.Size(89, 29)
        Me.PopupControlContainer1.TabIndex = 1
        '
        'frmPrintPreview
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(869, 539)
        Me.Controls.Add(Me.PopupControlContainer1)
        Me.Controls.Add(Me.ppvPrintPreviewControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "frmPrintPreview"
        Me.Text = "Print Preview"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DefaultBarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
