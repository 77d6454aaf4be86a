Imports BELMEVEL.Resources
Imports VSMSG
Namespace UI

Partial Class MDIMain
    Inherits HotKeyForm
#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)

        'Do not remove dispose, otherwise it will cause memory leak.
        Try
            If SingleInstance IsNot Nothing Then SingleInstance.Close()
            Call ShutdownVS()
        Catch ex As Exception
            DisplayException(ex)
        Finally
            If Disposing AndAlso components IsNot Nothing Then components.Dispose()
            MyBase.Dispose(Disposing)
        End Try

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MDIMain))
        Me.components = New System.ComponentModel.Container
        Me.pnlBtmContainer = New System.Windows.Forms.Panel
        Me.imlInternetUpdate = New System.Windows.Forms.ImageList(Me.components)
        Me.lblInternetUpdates = New System.Windows.Forms.Label
        Me.picProgress = New System.Windows.Forms.PictureBox
        Me.lblInternetConnectionStatus = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MoneyToolbar = New DORLEVIA.MoneyToolbar
        Me.pnlTopContainer = New System.Windows.Forms.Panel
        Me.lnkShortcut = New System.Windows.Forms.LinkLabel
        Me.MdiClient1 = New System.Windows.Forms.MdiClient
        Me.popupMenu1 = New Syncfusion.Windows.Forms.Tools.XPMenus.PopupMenu(Me.components)
        Me.ParentBarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.ParentBarItem
        Me.MainFrameBarManager1 = New Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManager(Me.components)
        Me.ControlBar1 = New Syncfusion.Windows.Forms.Tools.ControlBar
        Me.pnlRightSide = New System.Windows.Forms.Panel
        Me.BarItem1 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem2 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem3 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem4 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.BarItem5 = New Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bsiFile = New DevExpress.XtraBars.BarSubItem
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.bsiOpenInMultipleWindows = New DevExpress.XtraBars.BarSubItem
        Me.bciMaster = New DevExpress.XtraBars.BarCheckItem
        Me.bciTransactions = New DevExpress.XtraBars.BarCheckItem
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem
        Me.bciReports = New DevExpress.XtraBars.BarCheckItem
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.beiSearch = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.bbiExit = New DevExpress.XtraBars.BarButtonItem
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem
        Me.bsiView = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem
        Me.bsiTools = New DevExpress.XtraBars.BarSubItem
        Me.bsiDataSync = New DevExpress.XtraBars.BarSubItem
        Me.BarSubItem6 = New DevExpress.XtraBars.BarSubItem
        Me.bsiHelp = New DevExpress.XtraBars.BarSubItem
        Me.bbiShowHideToolbar = New DevExpress.XtraBars.BarButtonItem
        Me.bbiNew = New DevExpress.XtraBars.BarButtonItem
        Me.bbiCalculator = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPayroll = New DevExpress.XtraBars.BarButtonItem
        Me.BarMdiChildrenListItem1 = New DevExpress.XtraBars.BarMdiChildrenListItem
        Me.bbiHelpContents = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiContactUs = New DevExpress.XtraBars.BarButtonItem
        Me.bbiCheckForUpdates = New DevExpress.XtraBars.BarButtonItem
        Me.bbiDetectAndRepair = New DevExpress.XtraBars.BarButtonItem
        Me.bbiAbout = New DevExpress.XtraBars.BarButtonItem
        Me.bbiOpen = New DevExpress.XtraBars.BarButtonItem
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem
        Me.bbiRestore = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiGettingStarted = New DevExpress.XtraBars.BarCheckItem
        Me.bbiTaskPane = New DevExpress.XtraBars.BarCheckItem
        Me.bbiTaskPaneHelp = New DevExpress.XtraBars.BarCheckItem
        Me.bbiSearch = New DevExpress.XtraBars.BarCheckItem
        Me.bbiFeatures = New DevExpress.XtraBars.BarButtonItem
        Me.bbiConfigure = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPreferences = New DevExpress.XtraBars.BarButtonItem
        Me.bbiSecurity = New DevExpress.XtraBars.BarButtonItem
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.bbiMyTplusplus = New DevExpress.XtraBars.BarButtonItem
        Me.BarEditItem2 = New DevExpress.XtraBars.BarEditItem
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.bbiCompactRepair = New DevExpress.XtraBars.BarButtonItem
        Me.bbiServerMode = New DevExpress.XtraBars.BarButtonItem
        Me.bbiClientMode = New DevExpress.XtraBars.BarButtonItem
        Me.bsiLicensing = New DevExpress.XtraBars.BarSubItem
        Me.bbiChangeRegistration = New DevExpress.XtraBars.BarButtonItem
        Me.bbiActivate = New DevExpress.XtraBars.BarButtonItem
        Me.bbiLicenseBackup = New DevExpress.XtraBars.BarButtonItem
        Me.bbiLicenseRestore = New DevExpress.XtraBars.BarButtonItem
        Me.bbiModifyCompanyKey = New DevExpress.XtraBars.BarButtonItem
        Me.bsiServer = New DevExpress.XtraBars.BarSubItem
        Me.bbiCompanySettings = New DevExpress.XtraBars.BarButtonItem
        Me.bbiClientSettings = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem
        Me.bbiRepairActiveCompany = New DevExpress.XtraBars.BarButtonItem
        Me.bbiModuleRegistration = New DevExpress.XtraBars.BarButtonItem
        Me.bbiMachineKey = New DevExpress.XtraBars.BarButtonItem
        Me.bbiEmailLogFile = New DevExpress.XtraBars.BarButtonItem
        Me.bbiOfflineSync = New DevExpress.XtraBars.BarButtonItem
        Me.bbiPrintLablePrinting = New DevExpress.XtraBars.BarButtonItem
        Me.tmr = New System.Windows.Forms.Timer
        Me.tmrAutoBackup = New System.Windows.Forms.Timer
        Me.pnlBtmContainer.SuspendLayout()
        Me.pnlTopContainer.SuspendLayout()
        CType(Me.MainFrameBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRightSide.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBtmContainer
        '
        Me.pnlBtmContainer.BackColor = System.Drawing.Color.Transparent
        Me.pnlBtmContainer.BackgroundImage = CType(resources.GetObject("pnlBtmContainer.BackgroundImage"), System.Drawing.Image)
        Me.pnlBtmContainer.Controls.Add(Me.lblInternetUpdates)
        Me.pnlBtmContainer.Controls.Add(Me.picProgress)
        Me.pnlBtmContainer.Controls.Add(Me.lblInternetConnectionStatus)
        Me.pnlBtmContainer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBtmContainer.Location = New System.Drawing.Point(151, 868)
        Me.pnlBtmContainer.Name = "pnlBtmContainer"
        Me.pnlBtmContainer.Size = New System.Drawing.Size(889, 20)
        Me.pnlBtmContainer.TabIndex = 2
        '
        'imlInternetUpdate
        '
        Me.imlInternetUpdate.ImageStream = CType(resources.GetObject("imlInternetUpdate.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlInternetUpdate.TransparentColor = System.Drawing.Color.Transparent
        Me.imlInternetUpdate.Images.SetKeyName(0, "")
        Me.imlInternetUpdate.Images.SetKeyName(1, "")
        '
        'lblInternetUpdates
        '
        Me.lblInternetUpdates.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInternetUpdates.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblInternetUpdates.ImageList = Me.imlInternetUpdate
        Me.lblInternetUpdates.Location = New System.Drawing.Point(24, 3)
        Me.lblInternetUpdates.Name = "lblInternetUpdates"
        Me.lblInternetUpdates.Size = New System.Drawing.Size(240, 16)
        Me.lblInternetUpdates.TabIndex = 3
        Me.lblInternetUpdates.Visible = False
        '
        'picProgress
        '
        Me.picProgress.Image = CType(resources.GetObject("picProgress.Image"), System.Drawing.Image)
        Me.picProgress.Location = New System.Drawing.Point(800, 2)
        Me.picProgress.Name = "picProgress"
        Me.picProgress.Size = New System.Drawing.Size(100, 16)
        Me.picProgress.TabIndex = 2
        Me.picProgress.TabStop = False
        Me.picProgress.Visible = False
        '
        'lblInternetConnectionStatus
        '
        Me.lblInternetConnectionStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInternetConnectionStatus.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblInternetConnectionStatus.Location = New System.Drawing.Point(616, 2)
        Me.lblInternetConnectionStatus.Name = "lblInternetConnectionStatus"
        Me.lblInternetConnectionStatus.Size = New System.Drawing.Size(184, 16)
        Me.lblInternetConnectionStatus.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'MoneyToolbar
        '
        Me.MoneyToolbar.BackColor = System.Drawing.Color.Transparent
        Me.MoneyToolbar.BackgroundImage = CType(resources.GetObject("MoneyToolbar.BackgroundImage"), System.Drawing.Image)
        Me.MoneyToolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.MoneyToolbar.Location = New System.Drawing.Point(151, 54)
        Me.MoneyToolbar.Name = "MoneyToolbar"
        Me.MoneyToolbar.Size = New System.Drawing.Size(889, 25)
        Me.MoneyToolbar.TabIndex = 3
        '
        'pnlTopContainer
        '
        Me.pnlTopContainer.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopContainer.Controls.Add(Me.lnkShortcut)
        Me.pnlTopContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopContainer.Location = New System.Drawing.Point(151, 24)
        Me.pnlTopContainer.Name = "pnlTopContainer"
        Me.pnlTopContainer.Size = New System.Drawing.Size(889, 30)
        Me.pnlTopContainer.TabIndex = 0
        '
        'lnkShortcut
        '
        Me.lnkShortcut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(105, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.lnkShortcut.Location = New System.Drawing.Point(8, 8)
        Me.lnkShortcut.Name = "lnkShortcut"
        Me.lnkShortcut.Size = New System.Drawing.Size(104, 16)
        Me.lnkShortcut.TabIndex = 0
        Me.lnkShortcut.TabStop = True
        '
        'MdiClient1
        '
        Me.MdiClient1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.MdiClient1.Location = New System.Drawing.Point(0, 0)
        Me.MdiClient1.Name = "MdiClient1"
        Me.MdiClient1.Size = New System.Drawing.Size(833, 453)
        Me.MdiClient1.TabIndex = 3
        '
        'popupMenu1
        '
        Me.popupMenu1.ParentBarItem = Me.ParentBarItem1
        Me.popupMenu1.Office2003Menu = True
        '
        'ParentBarItem1
        '
        Me.ParentBarItem1.BeginGroup = True
        Me.ParentBarItem1.SubItemsSize = New System.Drawing.Size(19, 19)
        '
        'MainFrameBarManager1
        '
        Me.MainFrameBarManager1.AlwaysShowFullMenus = True
        Me.MainFrameBarManager1.BackImage = Nothing
        Me.MainFrameBarManager1.CustomButtonImage = False
        Me.MainFrameBarManager1.EnableShortCuts = True
        Me.MainFrameBarManager1.ForeColor = System.Drawing.Color.Black
        Me.MainFrameBarManager1.ImageList = Me.ImageList1
        Me.MainFrameBarManager1.MnemonicsEnabled = True
        Me.MainFrameBarManager1.ParentForm = Me
        Me.MainFrameBarManager1.PopupMenu = Me.popupMenu1
        Me.MainFrameBarManager1.ShowShortCutInToolTips = True
        Me.MainFrameBarManager1.Style = Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManagerStyle.Office2003
        Me.MainFrameBarManager1.Wrapper.AssignParentMeasure = True
        Me.MainFrameBarManager1.Wrapper.BoldTextOnDoubleClick = True
        Me.MainFrameBarManager1.Wrapper.ExternalFont = False
        Me.MainFrameBarManager1.Wrapper.GainFocusOnCustomization = False
        '
        'ControlBar1
        '
        Me.ControlBar1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ControlBar1.ControlsSpacing = New System.Windows.Forms.Padding(0)
        Me.ControlBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ControlBar1.Location = New System.Drawing.Point(0, 24)
        Me.ControlBar1.Name = "ControlBar1"
        Me.ControlBar1.Size = New System.Drawing.Size(150, 864)
        '
        'pnlRightSide
        '
        Me.pnlRightSide.Controls.Add(Me.MdiClient1)
        Me.pnlRightSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRightSide.Location = New System.Drawing.Point(151, 79)
        Me.pnlRightSide.Name = "pnlRightSide"
        Me.pnlRightSide.Size = New System.Drawing.Size(889, 789)
        Me.pnlRightSide.TabIndex = 4
        '
        'BarItem1
        '
        '
        'BarItem2
        '
        '
        'BarItem3
        '
        '
        'BarItem4
        '
        '
        'BarItem5
        '
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Money Twins"
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Nothing
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 864)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1040, 24)
        Me.barDockControlRight.Manager = Nothing
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 864)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 888)
        Me.barDockControlBottom.Manager = Nothing
        Me.barDockControlBottom.Size = New System.Drawing.Size(1040, 0)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Nothing
        Me.barDockControlTop.Size = New System.Drawing.Size(1040, 24)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiExit, Me.BarSubItem2, Me.bsiView, Me.BarSubItem4, Me.bsiTools, Me.BarSubItem6, Me.bsiHelp, Me.bbiShowHideToolbar, Me.bbiNew, Me.bbiCalculator, Me.BarMdiChildrenListItem1, Me.bbiHelpContents, Me.BarButtonItem5, Me.bbiContactUs, Me.bbiCheckForUpdates, Me.bbiDetectAndRepair, Me.bbiAbout, Me.bbiOpen, Me.bbiClose, Me.bbiRestore, Me.BarButtonItem14, Me.BarButtonItem15, Me.BarButtonItem16, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.bsiFile, Me.bbiGettingStarted, Me.bbiTaskPane, Me.bbiTaskPaneHelp, Me.bbiSearch, Me.bbiFeatures, Me.bbiConfigure, Me.bbiPreferences, Me.bbiSecurity, Me.bbiMyTplusplus, Me.BarEditItem2, Me.bbiCompactRepair, Me.bsiDataSync, Me.bbiServerMode, Me.bbiClientMode, Me.bsiLicensing, Me.bbiChangeRegistration, Me.bbiActivate, Me.bbiLicenseBackup, Me.bbiLicenseRestore, Me.bbiModifyCompanyKey, Me.bsiServer, Me.bbiCompanySettings, Me.bbiClientSettings, Me.BarButtonItem1, Me.bbiRepairActiveCompany, Me.bbiModuleRegistration, Me.bbiMachineKey, Me.bbiEmailLogFile, Me.bbiOfflineSync, Me.bbiPrintLablePrinting, Me.bsiOpenInMultipleWindows, Me.bciMaster, Me.bciTransactions, Me.BarButtonItem2, Me.BarButtonItem3, Me.bciReports, Me.bbiPayroll})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit1, Me.RepositoryItemHyperLinkEdit1})
        '
        'bsiFile
        '
        Me.bsiFile.Caption = "&File"
        Me.bsiFile.Id = 23
        Me.bsiFile.Name = "bsiFile"
        '
        'Bar2
        '
        Me.Bar2.BarName = "MainMenu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiFile), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiView, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiTools, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem6, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiHelp, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiShowHideToolbar, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSearch, True)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.RotateWhenVertical = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "MainMenu"
        '
        'bsiOpenInMultipleWindows
        '
        Me.bsiOpenInMultipleWindows.Caption = "Open in &Multiple Windows"
        Me.bsiOpenInMultipleWindows.Id = 93
        Me.bsiOpenInMultipleWindows.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bciMaster), New DevExpress.XtraBars.LinkPersistInfo(Me.bciTransactions), New DevExpress.XtraBars.LinkPersistInfo(Me.bciReports)})
        Me.bsiOpenInMultipleWindows.Name = "bsiOpenInMultipleWindows"
        Me.bsiOpenInMultipleWindows.ShowScrollBarInLinksMenu = False
        Me.bsiOpenInMultipleWindows.Tag = 2
        Me.bsiOpenInMultipleWindows.TwoColumnsLinksMenu = True
        '
        'bciMaster
        '
        Me.bciMaster.Caption = "Mast&er"
        Me.bciMaster.Checked = True
        Me.bciMaster.Id = 94
        Me.bciMaster.Name = "bciMaster"
        Me.bciMaster.Tag = 1
        '
        'bciTransactions
        '
        Me.bciTransactions.Caption = "Tra&nsactions"
        Me.bciTransactions.Id = 95
        Me.bciTransactions.Name = "bciTransactions"
        Me.bciTransactions.Tag = 2
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Close"
        Me.BarButtonItem2.Id = 97
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Close All"
        Me.BarButtonItem3.Id = 98
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'bciReports
        '
        Me.bciReports.Caption = "&Reports"
        Me.bciReports.Id = 100
        Me.bciReports.Name = "bciReports"
        Me.bciReports.Tag = 3
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.Images = Me.ImageList1
        '
        'beiSearch
        '
        Me.beiSearch.Caption = "Search"
        Me.beiSearch.Edit = Me.RepositoryItemComboBox1
        Me.beiSearch.EditHeight = 18
        Me.beiSearch.Hint = "Search"
        Me.beiSearch.Id = 70
        Me.beiSearch.Name = "beiSearch"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'bbiExit
        '
        Me.bbiExit.Caption = "E&xit"
        Me.bbiExit.Id = 2
        Me.bbiExit.Name = "bbiExit"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "&Edit"
        Me.BarSubItem2.Id = 4
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'bsiView
        '
        Me.bsiView.Caption = "&View"
        Me.bsiView.Id = 22
        Me.bsiView.Name = "bsiView"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "&Collaborate"
        Me.BarSubItem4.Id = 6
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'bsiTools
        '
        Me.bsiTools.Caption = "&Tools"
        Me.bsiTools.Id = 8
        Me.bsiTools.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiDataSync, True)})
        Me.bsiTools.Name = "bsiTools"
        '
        'bsiDataSync
        '
        Me.bsiDataSync.Caption = "Data Sync"
        Me.bsiDataSync.Id = 56
        Me.bsiDataSync.Name = "bsiDataSync"
        '
        'BarSubItem6
        '
        Me.BarSubItem6.Caption = "&Window"
        Me.BarSubItem6.Id = 10
        Me.BarSubItem6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiOpenInMultipleWindows, True)})
        Me.BarSubItem6.Name = "BarSubItem6"
        '
        'bsiHelp
        '
        Me.bsiHelp.Caption = "&Help"
        Me.bsiHelp.Id = 21
        Me.bsiHelp.Name = "bsiHelp"
        '
        'bbiShowHideToolbar
        '
        Me.bbiShowHideToolbar.Caption = "Show/Hide Toolbar"
        Me.bbiShowHideToolbar.Id = 13
        Me.bbiShowHideToolbar.Name = "bbiShowHideToolbar"
        '
        'bbiNew
        '
        Me.bbiNew.Caption = "&New"
        Me.bbiNew.Id = 26
        Me.bbiNew.Name = "bbiNew"
        '
        'bbiCalculator
        '
        Me.bbiCalculator.Caption = "&Calculator"
        Me.bbiCalculator.Id = 27
        Me.bbiCalculator.Name = "bbiCalculator"
        '
        'BarMdiChildrenListItem1
        '
        Me.BarMdiChildrenListItem1.Id = 11
        Me.BarMdiChildrenListItem1.ListWindowText = "Active Windows"
        Me.BarMdiChildrenListItem1.Name = "BarMdiChildrenListItem1"
        Me.BarMdiChildrenListItem1.ShowEmptyList = False
        '
        'bbiHelpContents
        '
        Me.bbiHelpContents.Caption = "&Getting Started"
        Me.bbiHelpContents.Id = 41
        Me.bbiHelpContents.Name = "bbiHelpContents"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "&Help"
        Me.BarButtonItem5.Id = 42
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'bbiContactUs
        '
        Me.bbiContactUs.Caption = "C&ontact Us"
        Me.bbiContactUs.Id = 29
        Me.bbiContactUs.Name = "bbiContactUs"
        '
        'bbiCheckForUpdates
        '
        Me.bbiCheckForUpdates.Caption = "&Check for Updates..."
        Me.bbiCheckForUpdates.Id = 28
        Me.bbiCheckForUpdates.Name = "bbiCheckForUpdates"
        '
        'bbiDetectAndRepair
        '
        Me.bbiDetectAndRepair.Caption = "Detect And Repair"
        Me.bbiDetectAndRepair.Id = 39
        Me.bbiDetectAndRepair.Name = "bbiDetectAndRepair"
        '
        'bbiAbout
        '
        Me.bbiAbout.Caption = "&About"
        Me.bbiAbout.Id = 43
        Me.bbiAbout.Name = "bbiAbout"
        '
        'bbiOpen
        '
        Me.bbiOpen.Caption = "&Open"
        Me.bbiOpen.Id = 50
        Me.bbiOpen.Name = "bbiOpen"
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "&Close"
        Me.bbiClose.Id = 51
        Me.bbiClose.Name = "bbiClose"
        '
        'bbiRestore
        '
        Me.bbiRestore.Caption = "R&estore Deleted Data"
        Me.bbiRestore.Id = 44
        Me.bbiRestore.Name = "bbiRestore"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Id = 49
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Id = 51
        Me.BarButtonItem15.Name = "BarButtonItem15"
        Me.BarButtonItem15.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Id = 50
        Me.BarButtonItem16.Name = "BarButtonItem16"
        Me.BarButtonItem16.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Id = 53
        Me.BarButtonItem17.Name = "BarButtonItem17"
        Me.BarButtonItem17.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Id = 52
        Me.BarButtonItem18.Name = "BarButtonItem18"
        Me.BarButtonItem18.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Id = 54
        Me.BarButtonItem19.Name = "BarButtonItem19"
        Me.BarButtonItem19.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'bbiGettingStarted
        '
        Me.bbiGettingStarted.Caption = "&Getting Started"
        Me.bbiGettingStarted.Id = 60
        Me.bbiGettingStarted.Name = "bbiGettingStarted"
        '
        'bbiTaskPane
        '
        Me.bbiTaskPane.Caption = "Tas&k Pane"
        Me.bbiTaskPane.Checked = True
        Me.bbiTaskPane.Id = 61
        Me.bbiTaskPane.Name = "bbiTaskPane"
        '
        'bbiTaskPaneHelp
        '
        Me.bbiTaskPaneHelp.Caption = "Pane &Help"
        Me.bbiTaskPaneHelp.Id = 62
        Me.bbiTaskPaneHelp.Name = "bbiTaskPaneHelp"
        '
        'bbiSearch
        '
        Me.bbiSearch.Caption = "Searc&h"
        Me.bbiSearch.Id = 63
        Me.bbiSearch.Name = "bbiSearch"
        '
        'bbiFeatures
        '
        Me.bbiFeatures.Caption = "&Features"
        Me.bbiFeatures.Id = 64
        Me.bbiFeatures.Name = "bbiFeatures"
        '
        'bbiConfigure
        '
        Me.bbiConfigure.Caption = "&Configure"
        Me.bbiConfigure.Id = 65
        Me.bbiConfigure.Name = "bbiConfigure"
        '
        'bbiPreferences
        '
        Me.bbiPreferences.Caption = "&Preferences"
        Me.bbiPreferences.Id = 66
        Me.bbiPreferences.Name = "bbiPreferences"
        '
        'bbiSecurity
        '
        Me.bbiSecurity.Caption = "S&ecurity"
        Me.bbiSecurity.Id = 67
        Me.bbiSecurity.Name = "bbiSecurity"
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'bbiMyTplusplus
        '
        Me.bbiMyTplusplus.Caption = "My TPlusplus"
        Me.bbiMyTplusplus.Id = 69
        Me.bbiMyTplusplus.Name = "bbiMyTplusplus"
        '
        'BarEditItem2
        '
        Me.BarEditItem2.Caption = "Search"
        Me.BarEditItem2.Edit = Me.RepositoryItemTextEdit1
        Me.BarEditItem2.Id = 71
        Me.BarEditItem2.Name = "BarEditItem2"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'bbiCompactRepair
        '
        Me.bbiCompactRepair.Caption = "Compact and Repair Databases"
        Me.bbiCompactRepair.Id = 83
        Me.bbiCompactRepair.Name = "bbiCompactRepair"
        '
        'bbiServerMode
        '
        Me.bbiServerMode.Caption = "&Server Mode"
        Me.bbiServerMode.Id = 86
        Me.bbiServerMode.Name = "bbiServerMode"
        '
        'bbiClientMode
        '
        Me.bbiClientMode.Caption = "&Client Mode"
        Me.bbiClientMode.Id = 87
        Me.bbiClientMode.Name = "bbiClientMode"
        '
        'bsiLicensing
        '
        Me.bsiLicensing.Caption = "&Licensing"
        Me.bsiLicensing.Id = 88
        Me.bsiLicensing.Name = "bsiLicensing"
        '
        'bbiChangeRegistration
        '
        Me.bbiChangeRegistration.Caption = "&Change Registration"
        Me.bbiChangeRegistration.Id = 89
        Me.bbiChangeRegistration.Name = "bbiChangeRegistration"
        '
        'bbiActivate
        '
        Me.bbiActivate.Caption = "&Activate"
        Me.bbiActivate.Id = 90
        Me.bbiActivate.Name = "bbiActivate"
        '
        'bbiLicenseBackup
        '
        Me.bbiLicenseBackup.Caption = "Licence &Backup"
        Me.bbiLicenseBackup.Id = 91
        Me.bbiLicenseBackup.Name = "bbiLicenseBackup"
        '
        'bbiLicenseRestore
        '
        Me.bbiLicenseRestore.Caption = "Licence &Restore"
        Me.bbiLicenseRestore.Id = 92
        Me.bbiLicenseRestore.Name = "bbiLicenseRestore"
        '
        'bbiModifyCompanyKey
        '
        Me.bbiModifyCompanyKey.Caption = "Modify &CustomerCode"
        Me.bbiModifyCompanyKey.Id = 93
        Me.bbiModifyCompanyKey.Name = "bbiModifyCompanyKey"
        '
        'bsiServer
        '
        Me.bsiServer.Caption = "&Server"
        Me.bsiServer.Id = 82
        Me.bsiServer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiCompanySettings, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiModuleRegistration), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMachineKey), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiEmailLogFile, True)})
        Me.bsiServer.Name = "bsiServer"
        '
        'bbiCompanySettings
        '
        Me.bbiCompanySettings.Caption = "&Company Settings"
        Me.bbiCompanySettings.Id = 84
        Me.bbiCompanySettings.Name = "bbiCompanySettings"
        '
        'bbiClientSettings
        '
        Me.bbiClientSettings.Caption = "Clien&t Settings"
        Me.bbiClientSettings.Id = 85
        Me.bbiClientSettings.Name = "bbiClientSettings"
        '
        'bbiPayroll
        '
        Me.bbiPayroll.Caption = "&Payroll"
        Me.bbiPayroll.Id = 105
        Me.bbiPayroll.Name = "bbiPayroll"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Plug-ins"
        Me.BarButtonItem1.Id = 96
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'bbiRepairActiveCompany
        '
        Me.bbiRepairActiveCompany.Caption = "&Repair Active Company"
        Me.bbiRepairActiveCompany.Id = 97
        Me.bbiRepairActiveCompany.Name = "bbiRepairActiveCompany"
        '
        'bbiModuleRegistration
        '
        Me.bbiModuleRegistration.Caption = "Module Registration"
        Me.bbiModuleRegistration.Id = 98
        Me.bbiModuleRegistration.Name = "bbiModuleRegistration"
        '
        'bbiMachineKey
        '
        Me.bbiMachineKey.Caption = "Machine Key"
        Me.bbiMachineKey.Id = 99
        Me.bbiMachineKey.Name = "bbiMachineKey"
        Me.bbiMachineKey.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        '
        'bbiEmailLogFile
        '
        Me.bbiEmailLogFile.Caption = "Email Log File"
        Me.bbiEmailLogFile.Id = 100
        Me.bbiEmailLogFile.Name = "bbiEmailLogFile"
        '
        'bbiOfflineSync
        '
        Me.bbiOfflineSync.Caption = "&Offline Sync"
        Me.bbiOfflineSync.Id = 101
        Me.bbiOfflineSync.Name = "bbiOfflineSync"
        '
        'bbiPrintLablePrinting
        '
        Me.bbiPrintLablePrinting.Caption = "Bar Code Printing"
        Me.bbiPrintLablePrinting.Id = 104
        Me.bbiPrintLablePrinting.Name = "bbiPrintLablePrinting"
        '
        'tmr
        '
        '
        'tmrAutoBackup
        '
        Me.tmrAutoBackup.Interval = 60000
        '
        'MDIMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1040, 888)
        Me.Controls.Add(Me.pnlRightSide)
        Me.Controls.Add(Me.pnlTopContainer)
        Me.Controls.Add(Me.MoneyToolbar)
        Me.Controls.Add(Me.ControlBar1)
        Me.Controls.Add(Me.pnlBtmContainer)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1000, 500)
        Me.Name = "MDIMain"
        Me.pnlBtmContainer.ResumeLayout(False)
        Me.pnlTopContainer.ResumeLayout(False)
        CType(Me.MainFrameBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRightSide.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBtmContainer As System.Windows.Forms.Panel
    Friend WithEvents imlInternetUpdate As System.Windows.Forms.ImageList
    Friend WithEvents lblInternetUpdates As System.Windows.Forms.Label
    Friend WithEvents picProgress As System.Windows.Forms.PictureBox
    Friend WithEvents lblInternetConnectionStatus As System.Windows.Forms.Label
    Friend WithEvents TimerIdle As System.Windows.Forms.Timer
    Friend WithEvents lblIdleTime As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MoneyToolbar As DORLEVIA.MoneyToolbar
    Friend WithEvents pnlTopContainer As System.Windows.Forms.Panel
    Friend WithEvents lnkShortcut As System.Windows.Forms.LinkLabel
    Friend WithEvents MdiClient1 As System.Windows.Forms.MdiClient
    Friend WithEvents popupMenu1 As Syncfusion.Windows.Forms.Tools.XPMenus.PopupMenu
    Friend WithEvents ParentBarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.ParentBarItem
    Friend WithEvents MainFrameBarManager1 As Syncfusion.Windows.Forms.Tools.XPMenus.MainFrameBarManager
    Friend WithEvents ControlBar1 As Syncfusion.Windows.Forms.Tools.ControlBar
    Friend WithEvents pnlRightSide As System.Windows.Forms.Panel
    Friend WithEvents BarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem2 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem3 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem4 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents BarItem5 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
#End Region
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents bsiFile As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents beiSearch As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents bbiExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiTools As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem6 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bsiHelp As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiShowHideToolbar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCalculator As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPayroll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMdiChildrenListItem1 As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents bbiHelpContents As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiContactUs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCheckForUpdates As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiDetectAndRepair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiRestore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiGettingStarted As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiTaskPane As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiTaskPaneHelp As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiSearch As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiFeatures As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiConfigure As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPreferences As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSecurity As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents bbiMyTplusplus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem2 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents bbiCompactRepair As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiDataSync As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiServerMode As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClientMode As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiLicensing As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiChangeRegistration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiActivate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLicenseBackup As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiLicenseRestore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiModifyCompanyKey As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiServer As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiCompanySettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClientSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiRepairActiveCompany As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiModuleRegistration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiMachineKey As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEmailLogFile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiOfflineSync As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPrintLablePrinting As DevExpress.XtraBars.BarButtonItem
    Private WithEvents tmr As System.Windows.Forms.Timer
    Friend WithEvents bsiOpenInMultipleWindows As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bciMaster As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bciTransactions As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciReports As DevExpress.XtraBars.BarCheckItem
    Private WithEvents tmrAutoBackup As System.Windows.Forms.Timer
End Class
End Namespace
