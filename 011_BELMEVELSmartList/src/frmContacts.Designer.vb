<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContacts
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContacts))
        Me.navBar = New DevExpress.XtraNavBar.NavBarControl()
        Me.nbgCurrentView = New DevExpress.XtraNavBar.NavBarGroup()
        Me.rgContactsView = New DevExpress.XtraEditors.RadioGroup()
        Me.nbgcCurrentView = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.CardViewBasic = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.GridViewPhoneList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CardViewDetailed = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.lblContentTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblSearch = New DevExpress.XtraEditors.LabelControl()
        Me.cboSearch = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OutlookDirectoryTagControl1 = New OutlookDirectoryTagControl()
        Me.splitterLeft = New System.Windows.Forms.Splitter()
        Me.pnlContentHeader = New OutlookHeaderPanel()
        Me.pnlNavBar = New System.Windows.Forms.Panel()
        Me.Panel3 = New OutlookHeaderPanel()
        Me.lblNavigationTitle = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.BarDefault = New DevExpress.XtraBars.Bar()
        Me.BarStatus = New DevExpress.XtraBars.Bar()
        Me.biItemCount = New DevExpress.XtraBars.BarStaticItem()
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.pnlBody = New System.Windows.Forms.Panel()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.colName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactPerson = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepartment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompany = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPinCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhone2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobilePhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContactsDataSet = New BELMEVEL.SmartList.ContactsDataSet()
        Me.AddressBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.AddressTableAdapter = New BELMEVEL.SmartList.ContactsDataSetTableAdapters.AddressTableAdapter()
        Me.colName1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactPerson1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colJobTitle1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDepartment1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompany1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddress1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFax1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCity1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPinCode1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colState1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountry1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhone1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhone21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMobilePhone1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStreet = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.bbiClose = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.navBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgContactsView.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nbgcCurrentView.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardViewBasic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewPhoneList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardViewDetailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutlookDirectoryTagControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContentHeader.SuspendLayout()
        Me.pnlNavBar.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBody.SuspendLayout()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'navBar
        '
        Me.navBar.ActiveGroup = Me.nbgCurrentView
        Me.navBar.Appearance.Background.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.navBar.Appearance.Background.ForeColor = System.Drawing.Color.Black
        Me.navBar.Appearance.Background.Options.UseBackColor = True
        Me.navBar.Appearance.Background.Options.UseForeColor = True
        Me.navBar.Controls.Add(Me.nbgcCurrentView)
        Me.navBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navBar.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.nbgCurrentView})
        Me.navBar.Location = New System.Drawing.Point(0, 0)
        Me.navBar.LookAndFeel.SkinName = "Vista Outlook"
        Me.navBar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.navBar.Name = "navBar"
        Me.navBar.NavigationPaneMinWidth = 220
        Me.navBar.OptionsNavPane.ShowGroupButtons = False
        Me.navBar.OptionsNavPane.ShowOverflowButton = False
        Me.navBar.OptionsNavPane.ShowOverflowPanel = False
        Me.navBar.Padding = New System.Windows.Forms.Padding(11)
        Me.navBar.Size = New System.Drawing.Size(230, 335)
        Me.navBar.TabIndex = 0
        Me.navBar.TabStop = False
        Me.navBar.Text = "NavBarControl1"
        Me.navBar.View = New DevExpress.XtraNavBar.ViewInfo.SkinExplorerBarViewInfoRegistrator(Nothing)
        '
        'nbgCurrentView
        '
        Me.nbgCurrentView.Appearance.Background.Image = CType(resources.GetObject("nbgCurrentView.Appearance.Background.Image"), System.Drawing.Image)
        Me.nbgCurrentView.Appearance.BackgroundImageVisible = True
        Me.nbgCurrentView.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbgCurrentView.Appearance.Options.UseBackground = True
        Me.nbgCurrentView.Appearance.Options.UseForeColor = True
        Me.nbgCurrentView.Caption = "CurrentView"
        Me.nbgCurrentView.ContentImageAlignment = System.Drawing.StringAlignment.Far
        Me.nbgCurrentView.ControlContainer = Me.nbgcCurrentView
        Me.nbgCurrentView.CustomHeight = 288
        Me.nbgCurrentView.GroupCaptionUseImage = DevExpress.XtraNavBar.NavBarImage.Small
        Me.nbgCurrentView.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.nbgCurrentView.MinSizeImage = New System.Drawing.Size(32, 32)
        Me.nbgCurrentView.Name = "nbgCurrentView"
        Me.nbgCurrentView.SmallImageIndex = 26
        Me.nbgCurrentView.Tag = "Lines Of Business, at a glance"
        '
        'rgContactsView
        '
        Me.rgContactsView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rgContactsView.EditValue = 0
        Me.rgContactsView.Location = New System.Drawing.Point(2, 259)
        Me.rgContactsView.Name = "rgContactsView"
        Me.rgContactsView.Properties.Columns = 3
        Me.rgContactsView.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "Basic"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Details")})
        Me.rgContactsView.Size = New System.Drawing.Size(223, 23)
        Me.rgContactsView.TabIndex = 0
        '
        'nbgcCurrentView
        '
        Me.nbgcCurrentView.Controls.Add(Me.rgContactsView)
        Me.nbgcCurrentView.Controls.Add(Me.grd)
        Me.nbgcCurrentView.ImageIndex = 26
        Me.nbgcCurrentView.Location = New System.Drawing.Point(0, 0)
        Me.nbgcCurrentView.Name = "nbgcCurrentView"
        Me.nbgcCurrentView.Size = New System.Drawing.Size(221, 65)
        Me.nbgcCurrentView.TabIndex = 9
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(134, 179)
        Me.grd.DataSource = Me.AddressBindingSource
        Me.grd.MainView = Me.GridViewPhoneList
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(427, 84)
        Me.grd.TabIndex = 17
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CardViewBasic, Me.GridViewPhoneList, Me.CardViewDetailed})
        '
        'CardViewBasic
        '
        Me.CardViewBasic.ActiveFilterString = "[Name] like '[a-b]%'"
        Me.CardViewBasic.Appearance.FocusedCardCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CardViewBasic.Appearance.FocusedCardCaption.ForeColor = System.Drawing.Color.Black
        Me.CardViewBasic.Appearance.FocusedCardCaption.Options.UseBackColor = True
        Me.CardViewBasic.Appearance.FocusedCardCaption.Options.UseForeColor = True
        Me.CardViewBasic.Appearance.HideSelectionCardCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CardViewBasic.Appearance.HideSelectionCardCaption.ForeColor = System.Drawing.Color.Black
        Me.CardViewBasic.Appearance.HideSelectionCardCaption.Options.UseBackColor = True
        Me.CardViewBasic.Appearance.HideSelectionCardCaption.Options.UseForeColor = True
        Me.CardViewBasic.Appearance.SelectedCardCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CardViewBasic.Appearance.SelectedCardCaption.ForeColor = System.Drawing.Color.Black
        Me.CardViewBasic.Appearance.SelectedCardCaption.Options.UseBackColor = True
        Me.CardViewBasic.Appearance.SelectedCardCaption.Options.UseForeColor = True
        Me.CardViewBasic.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName, Me.colContactPerson, Me.colJobTitle, Me.colDepartment, Me.colCompany, Me.colAddress, Me.GridColumn1, Me.colFax, Me.colCity, Me.colPinCode, Me.colState, Me.colCountry, Me.colPhone, Me.colPhone2, Me.colMobilePhone})
        Me.CardViewBasic.GridControl = Me.grd
        Me.CardViewBasic.GroupCount = 1
        Me.CardViewBasic.LevelTemplate = Me.GridViewPhoneList
        Me.CardViewBasic.Name = "CardViewBasic"
        Me.CardViewBasic.OptionsBehavior.AutoPopulateColumns = False
        Me.CardViewBasic.OptionsBehavior.FocusingMode = DevExpress.XtraGrid.Columns.GridColumnFocusingMode.Enabled
        Me.CardViewBasic.OptionsBehavior.Sorting = False
        Me.CardViewBasic.OptionsCustomization.AllowFilter = False
        Me.CardViewBasic.OptionsCustomization.AllowGroup = False
        Me.CardViewBasic.OptionsCustomization.AllowSort = False
        Me.CardViewBasic.OptionsView.HorzAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CardViewBasic.OptionsView.RowAutoHeight = True
        Me.CardViewBasic.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CardViewBasic.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Card.CardViewMode.SingleColumn
        Me.CardViewBasic.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colName, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridViewPhoneList
        '
        Me.GridViewPhoneList.GridControl = Me.grd
        Me.GridViewPhoneList.Name = "GridViewPhoneList"
        Me.GridViewPhoneList.OptionsBehavior.Editable = False
        Me.GridViewPhoneList.OptionsBehavior.FocusLeaveOnTab = True
        Me.GridViewPhoneList.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewPhoneList.OptionsDetail.ShowDetailTabs = False
        Me.GridViewPhoneList.OptionsView.ShowColumnHeaders = False
        Me.GridViewPhoneList.OptionsView.ShowGroupPanel = False
        Me.GridViewPhoneList.OptionsView.ShowHorzLines = False
        Me.GridViewPhoneList.OptionsView.ShowIndicator = False
        Me.GridViewPhoneList.OptionsView.ShowVertLines = False
        '
        'CardViewDetailed
        '
        Me.CardViewDetailed.ActiveFilterString = "[Name] like '[a-b]%'"
        Me.CardViewDetailed.Appearance.FocusedCardCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CardViewDetailed.Appearance.FocusedCardCaption.ForeColor = System.Drawing.Color.Black
        Me.CardViewDetailed.Appearance.FocusedCardCaption.Options.UseBackColor = True
        Me.CardViewDetailed.Appearance.FocusedCardCaption.Options.UseForeColor = True
        Me.CardViewDetailed.Appearance.HideSelectionCardCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CardViewDetailed.Appearance.HideSelectionCardCaption.ForeColor = System.Drawing.Color.Black
        Me.CardViewDetailed.Appearance.HideSelectionCardCaption.Options.UseBackColor = True
        Me.CardViewDetailed.Appearance.HideSelectionCardCaption.Options.UseForeColor = True
        Me.CardViewDetailed.Appearance.SelectedCardCaption.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.CardViewDetailed.Appearance.SelectedCardCaption.ForeColor = System.Drawing.Color.Black
        Me.CardViewDetailed.Appearance.SelectedCardCaption.Options.UseBackColor = True
        Me.CardViewDetailed.Appearance.SelectedCardCaption.Options.UseForeColor = True
        Me.CardViewDetailed.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colName1, Me.colContactPerson1, Me.colJobTitle1, Me.colDepartment1, Me.colCompany1, Me.colAddress1, Me.GridColumn17, Me.colFax1, Me.colCity1, Me.colPinCode1, Me.colState1, Me.colCountry1, Me.colPhone1, Me.colPhone21, Me.colMobilePhone1, Me.colStreet, Me.GridColumn2, Me.GridColumn3, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn4, Me.GridColumn5, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn18, Me.GridColumn19})
        Me.CardViewDetailed.GridControl = Me.grd
        Me.CardViewDetailed.Name = "CardViewDetailed"
        Me.CardViewDetailed.OptionsBehavior.FocusingMode = DevExpress.XtraGrid.Columns.GridColumnFocusingMode.Enabled
        Me.CardViewDetailed.OptionsCustomization.AllowFilter = False
        Me.CardViewDetailed.OptionsCustomization.AllowQuickHideColumns = False
        Me.CardViewDetailed.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.CardViewDetailed.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Card.CardViewMode.SingleColumn
        '
        'lblContentTitle
        '
        resources.ApplyResources(Me.lblContentTitle, "lblContentTitle")
        Me.lblContentTitle.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblContentTitle.LineColor = System.Drawing.Color.White
        Me.lblContentTitle.Name = "lblContentTitle"
        '
        'lblSearch
        '
        resources.ApplyResources(Me.lblSearch, "lblSearch")
        Me.lblSearch.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch.AutoEllipsis = True
        Me.lblSearch.Name = "lblSearch"
        '
        'cboSearch
        '
        Me.cboSearch.Location = New System.Drawing.Point(143, 159)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), Nothing)})
        Me.cboSearch.Size = New System.Drawing.Size(885, 20)
        Me.cboSearch.TabIndex = 22
        '
        'OutlookDirectoryTagControl1
        '
        Me.OutlookDirectoryTagControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.OutlookDirectoryTagControl1.Location = New System.Drawing.Point(0, 0)
        Me.OutlookDirectoryTagControl1.Name = "OutlookDirectoryTagControl1"
        Me.OutlookDirectoryTagControl1.OverFlowItemShowMode = OutlookDirectoryTagControl.GlyphShowMode.DropDownButton
        Me.OutlookDirectoryTagControl1.OverFlowMode = OutlookDirectoryTagControl.ItemOverFlowMode.Wrap
        Me.OutlookDirectoryTagControl1.ShowScrollButtons = False
        Me.OutlookDirectoryTagControl1.ShowToolTip = True
        Me.OutlookDirectoryTagControl1.Size = New System.Drawing.Size(138, 250)
        Me.OutlookDirectoryTagControl1.TabIndex = 21
        Me.OutlookDirectoryTagControl1.Text = "OutlookDirectoryTagControl1"
        Me.OutlookDirectoryTagControl1.UseCheckButtonMode = True
        '
        'splitterLeft
        '
        Me.splitterLeft.BackColor = System.Drawing.Color.Silver
        Me.splitterLeft.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.splitterLeft.Location = New System.Drawing.Point(138, 0)
        Me.splitterLeft.Name = "splitterLeft"
        Me.splitterLeft.Size = New System.Drawing.Size(3, 250)
        Me.splitterLeft.TabIndex = 0
        Me.splitterLeft.TabStop = False
        '
        'pnlContentHeader
        '
        Me.pnlContentHeader.BackColor = System.Drawing.Color.DimGray
        Me.pnlContentHeader.Controls.Add(Me.lblContentTitle)
        Me.pnlContentHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlContentHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlContentHeader.Name = "pnlContentHeader"
        Me.pnlContentHeader.Size = New System.Drawing.Size(1028, 50)
        Me.pnlContentHeader.TabIndex = 9
        '
        'pnlNavBar
        '
        Me.pnlNavBar.Controls.Add(Me.navBar)
        Me.pnlNavBar.Controls.Add(Me.Panel3)
        Me.pnlNavBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlNavBar.Location = New System.Drawing.Point(0, 50)
        Me.pnlNavBar.Name = "pnlNavBar"
        Me.pnlNavBar.Size = New System.Drawing.Size(230, 649)
        Me.pnlNavBar.TabIndex = 6
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.lblNavigationTitle)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(230, 26)
        Me.Panel3.TabIndex = 13
        '
        'lblNavigationTitle
        '
        Me.lblNavigationTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNavigationTitle.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNavigationTitle.Appearance.Options.UseFont = True
        Me.lblNavigationTitle.Appearance.Options.UseForeColor = True
        Me.lblNavigationTitle.Location = New System.Drawing.Point(7, 7)
        Me.lblNavigationTitle.Name = "lblNavigationTitle"
        Me.lblNavigationTitle.Size = New System.Drawing.Size(47, 14)
        Me.lblNavigationTitle.TabIndex = 7
        Me.lblNavigationTitle.Text = "Contacts"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Location = New System.Drawing.Point(212, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(14, 20)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarDefault, Me.BarStatus})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.biItemCount, Me.bbiClose, Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MainMenu = Me.BarDefault
        Me.BarManager1.MaxItemId = 4
        Me.BarManager1.StatusBar = Me.BarStatus
        '
        'BarDefault
        '
        Me.BarDefault.BarName = "Main menu"
        Me.BarDefault.DockCol = 0
        Me.BarDefault.DockRow = 0
        Me.BarDefault.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarDefault.Text = "Main menu"
        Me.BarDefault.Visible = False
        '
        'BarStatus
        '
        Me.BarStatus.BarName = "Status bar"
        Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatus.DockCol = 0
        Me.BarStatus.DockRow = 0
        Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.biItemCount)})
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.Text = "Status bar"
        Me.BarStatus.Visible = False
        '
        'biItemCount
        '
        Me.biItemCount.Caption = "Items: {0}"
        Me.biItemCount.Id = 2
        Me.biItemCount.Name = "biItemCount"
        Me.biItemCount.Width = 120
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.PropertiesBar.ExpandingDirection = DevExpress.XtraBars.ExpandCollapseDirection.RightOrDown
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(1028, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 699)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1028, 22)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 671)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1028, 28)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 671)
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.cboSearch)
        Me.pnlBody.Controls.Add(Me.OutlookDirectoryTagControl1)
        Me.pnlBody.Controls.Add(Me.splitterLeft)
        Me.pnlBody.Controls.Add(Me.grd)
        Me.pnlBody.Controls.Add(Me.lblSearch)
        Me.pnlBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBody.Location = New System.Drawing.Point(230, 50)
        Me.pnlBody.Name = "pnlBody"
        Me.pnlBody.Size = New System.Drawing.Size(798, 649)
        Me.pnlBody.TabIndex = 22
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.AutoHeight = False
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'colName
        '
        Me.colName.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colName.FieldName = "Name"
        Me.colName.Name = "colName"
        Me.colName.Visible = True
        Me.colName.VisibleIndex = 0
        '
        'colContactPerson
        '
        Me.colContactPerson.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colContactPerson.FieldName = "ContactPerson"
        Me.colContactPerson.Name = "colContactPerson"
        Me.colContactPerson.Visible = True
        Me.colContactPerson.VisibleIndex = 1
        '
        'colJobTitle
        '
        Me.colJobTitle.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colJobTitle.FieldName = "JobTitle"
        Me.colJobTitle.Name = "colJobTitle"
        Me.colJobTitle.Visible = True
        Me.colJobTitle.VisibleIndex = 2
        '
        'colDepartment
        '
        Me.colDepartment.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colDepartment.FieldName = "Department"
        Me.colDepartment.Name = "colDepartment"
        Me.colDepartment.Visible = True
        Me.colDepartment.VisibleIndex = 3
        '
        'colCompany
        '
        Me.colCompany.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colCompany.FieldName = "Company"
        Me.colCompany.Name = "colCompany"
        Me.colCompany.Visible = True
        Me.colCompany.VisibleIndex = 4
        '
        'colAddress
        '
        Me.colAddress.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colAddress.FieldName = "Street"
        Me.colAddress.Name = "colAddress"
        Me.colAddress.Visible = True
        Me.colAddress.VisibleIndex = 5
        '
        'GridColumn1
        '
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumn1.FieldName = "Street2"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'colFax
        '
        Me.colFax.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colFax.FieldName = "Fax"
        Me.colFax.Name = "colFax"
        Me.colFax.Visible = True
        Me.colFax.VisibleIndex = 1
        '
        'colCity
        '
        Me.colCity.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 2
        '
        'colPinCode
        '
        Me.colPinCode.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colPinCode.FieldName = "PostalCode"
        Me.colPinCode.Name = "colPinCode"
        Me.colPinCode.Visible = True
        Me.colPinCode.VisibleIndex = 3
        '
        'colState
        '
        Me.colState.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 4
        '
        'colCountry
        '
        Me.colCountry.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colCountry.FieldName = "Country"
        Me.colCountry.Name = "colCountry"
        Me.colCountry.Visible = True
        Me.colCountry.VisibleIndex = 5
        '
        'colPhone
        '
        Me.colPhone.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colPhone.FieldName = "Phone1"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.Visible = True
        Me.colPhone.VisibleIndex = 0
        '
        'colPhone2
        '
        Me.colPhone2.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colPhone2.FieldName = "Phone2"
        Me.colPhone2.Name = "colPhone2"
        Me.colPhone2.Visible = True
        Me.colPhone2.VisibleIndex = 1
        '
        'colMobilePhone
        '
        Me.colMobilePhone.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.colMobilePhone.FieldName = "MobilePhone"
        Me.colMobilePhone.Name = "colMobilePhone"
        Me.colMobilePhone.Visible = True
        Me.colMobilePhone.VisibleIndex = 2
        '
        'ContactsDataSet
        '
        Me.ContactsDataSet.DataSetName = "ContactsDataSet"
        Me.ContactsDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AddressBindingSource
        '
        Me.AddressBindingSource.DataMember = "Address"
        Me.AddressBindingSource.DataSource = Me.ContactsDataSet
        '
        'AddressTableAdapter
        '
        Me.AddressTableAdapter.ClearBeforeFill = True
        '
        'colName1
        '
        Me.colName1.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.colName1.AppearanceCell.Options.UseFont = True
        Me.colName1.CustomizationCaption = "Name"
        Me.colName1.FieldName = "Name"
        Me.colName1.Name = "colName1"
        Me.colName1.OptionsColumn.ReadOnly = True
        Me.colName1.OptionsColumn.TabStop = False
        Me.colName1.Visible = True
        Me.colName1.VisibleIndex = 2
        '
        'colContactPerson1
        '
        Me.colContactPerson1.CustomizationCaption = "Contact Person"
        Me.colContactPerson1.FieldName = "ContactPerson"
        Me.colContactPerson1.Name = "colContactPerson1"
        Me.colContactPerson1.OptionsColumn.ReadOnly = True
        Me.colContactPerson1.OptionsColumn.TabStop = False
        Me.colContactPerson1.Visible = True
        Me.colContactPerson1.VisibleIndex = 18
        '
        'colJobTitle1
        '
        Me.colJobTitle1.CustomizationCaption = "Job Title"
        Me.colJobTitle1.FieldName = "JobTitle"
        Me.colJobTitle1.Name = "colJobTitle1"
        Me.colJobTitle1.OptionsColumn.ReadOnly = True
        Me.colJobTitle1.OptionsColumn.TabStop = False
        Me.colJobTitle1.Visible = True
        Me.colJobTitle1.VisibleIndex = 19
        '
        'colDepartment1
        '
        Me.colDepartment1.CustomizationCaption = "Department"
        Me.colDepartment1.FieldName = "Department"
        Me.colDepartment1.Name = "colDepartment1"
        Me.colDepartment1.OptionsColumn.ReadOnly = True
        Me.colDepartment1.OptionsColumn.TabStop = False
        Me.colDepartment1.Visible = True
        Me.colDepartment1.VisibleIndex = 20
        '
        'colCompany1
        '
        Me.colCompany1.CustomizationCaption = "Company"
        Me.colCompany1.FieldName = "Company"
        Me.colCompany1.Name = "colCompany1"
        Me.colCompany1.OptionsColumn.ReadOnly = True
        Me.colCompany1.OptionsColumn.TabStop = False
        Me.colCompany1.Visible = True
        Me.colCompany1.VisibleIndex = 21
        '
        'colAddress1
        '
        Me.colAddress1.CustomizationCaption = "Address"
        Me.colAddress1.FieldName = "Street"
        Me.colAddress1.Name = "colAddress1"
        Me.colAddress1.OptionsColumn.ReadOnly = True
        Me.colAddress1.OptionsColumn.TabStop = False
        Me.colAddress1.Visible = True
        Me.colAddress1.VisibleIndex = 22
        '
        'GridColumn17
        '
        Me.GridColumn17.CustomizationCaption = "Address2"
        Me.GridColumn17.FieldName = "Street2"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.OptionsColumn.TabStop = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 23
        '
        'colFax1
        '
        Me.colFax1.CustomizationCaption = "Fax"
        Me.colFax1.FieldName = "Fax"
        Me.colFax1.Name = "colFax1"
        Me.colFax1.OptionsColumn.ReadOnly = True
        Me.colFax1.OptionsColumn.TabStop = False
        Me.colFax1.Visible = True
        Me.colFax1.VisibleIndex = 24
        '
        'colCity1
        '
        Me.colCity1.CustomizationCaption = "City"
        Me.colCity1.FieldName = "City"
        Me.colCity1.Name = "colCity1"
        Me.colCity1.OptionsColumn.ReadOnly = True
        Me.colCity1.OptionsColumn.TabStop = False
        Me.colCity1.Visible = True
        Me.colCity1.VisibleIndex = 25
        '
        'colPinCode1
        '
        Me.colPinCode1.CustomizationCaption = "Pin Code"
        Me.colPinCode1.FieldName = "PostalCode"
        Me.colPinCode1.Name = "colPinCode1"
        Me.colPinCode1.OptionsColumn.ReadOnly = True
        Me.colPinCode1.OptionsColumn.TabStop = False
        Me.colPinCode1.Visible = True
        Me.colPinCode1.VisibleIndex = 26
        '
        'colState1
        '
        Me.colState1.CustomizationCaption = "State"
        Me.colState1.FieldName = "State"
        Me.colState1.Name = "colState1"
        Me.colState1.OptionsColumn.ReadOnly = True
        Me.colState1.OptionsColumn.TabStop = False
        Me.colState1.Visible = True
        Me.colState1.VisibleIndex = 27
        '
        'colCountry1
        '
        Me.colCountry1.CustomizationCaption = "Country"
        Me.colCountry1.FieldName = "Country"
        Me.colCountry1.Name = "colCountry1"
        Me.colCountry1.OptionsColumn.ReadOnly = True
        Me.colCountry1.OptionsColumn.TabStop = False
        Me.colCountry1.Visible = True
        Me.colCountry1.VisibleIndex = 28
        '
        'colPhone1
        '
        Me.colPhone1.CustomizationCaption = "Phone 1"
        Me.colPhone1.FieldName = "Phone1"
        Me.colPhone1.Name = "colPhone1"
        Me.colPhone1.OptionsColumn.ReadOnly = True
        Me.colPhone1.OptionsColumn.TabStop = False
        Me.colPhone1.Visible = True
        Me.colPhone1.VisibleIndex = 29
        '
        'colPhone21
        '
        Me.colPhone21.CustomizationCaption = "Phone 2"
        Me.colPhone21.FieldName = "Phone2"
        Me.colPhone21.Name = "colPhone21"
        Me.colPhone21.OptionsColumn.ReadOnly = True
        Me.colPhone21.OptionsColumn.TabStop = False
        Me.colPhone21.Visible = True
        Me.colPhone21.VisibleIndex = 30
        '
        'colMobilePhone1
        '
        Me.colMobilePhone1.CustomizationCaption = "Mobile Phone"
        Me.colMobilePhone1.FieldName = "MobilePhone"
        Me.colMobilePhone1.Name = "colMobilePhone1"
        Me.colMobilePhone1.OptionsColumn.ReadOnly = True
        Me.colMobilePhone1.OptionsColumn.TabStop = False
        Me.colMobilePhone1.Visible = True
        Me.colMobilePhone1.VisibleIndex = 31
        '
        'colStreet
        '
        Me.colStreet.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.colStreet.AppearanceCell.Options.UseFont = True
        Me.colStreet.CustomizationCaption = "Name"
        Me.colStreet.FieldName = "Street"
        Me.colStreet.Name = "colStreet"
        Me.colStreet.OptionsColumn.ReadOnly = True
        Me.colStreet.OptionsColumn.TabStop = False
        Me.colStreet.Visible = True
        Me.colStreet.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn2.AppearanceCell.Options.UseFont = True
        Me.GridColumn2.CustomizationCaption = "Name"
        Me.GridColumn2.FieldName = "Street2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.OptionsColumn.TabStop = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn3.AppearanceCell.Options.UseFont = True
        Me.GridColumn3.CustomizationCaption = "Name"
        Me.GridColumn3.FieldName = "Fax"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.OptionsColumn.TabStop = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 3
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn6.AppearanceCell.Options.UseFont = True
        Me.GridColumn6.CustomizationCaption = "Name"
        Me.GridColumn6.FieldName = "City"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.OptionsColumn.TabStop = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn7.AppearanceCell.Options.UseFont = True
        Me.GridColumn7.CustomizationCaption = "Name"
        Me.GridColumn7.FieldName = "State"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.OptionsColumn.TabStop = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn8.AppearanceCell.Options.UseFont = True
        Me.GridColumn8.CustomizationCaption = "Name"
        Me.GridColumn8.FieldName = "Country"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.OptionsColumn.TabStop = False
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn4.AppearanceCell.Options.UseFont = True
        Me.GridColumn4.CustomizationCaption = "Name"
        Me.GridColumn4.FieldName = "Phone1"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.OptionsColumn.TabStop = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 8
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn5.AppearanceCell.Options.UseFont = True
        Me.GridColumn5.CustomizationCaption = "Name"
        Me.GridColumn5.FieldName = "Phone2"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.OptionsColumn.TabStop = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 9
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn9.AppearanceCell.Options.UseFont = True
        Me.GridColumn9.CustomizationCaption = "Name"
        Me.GridColumn9.FieldName = "MobilePhone"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.OptionsColumn.TabStop = False
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 10
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.GridColumn10.AppearanceCell.Options.UseFont = True
        Me.GridColumn10.CustomizationCaption = "Name"
        Me.GridColumn10.FieldName = "Name"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.OptionsColumn.TabStop = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 2
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn11.AppearanceCell.Options.UseFont = True
        Me.GridColumn11.CustomizationCaption = "Name"
        Me.GridColumn11.FieldName = "Street"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.OptionsColumn.TabStop = False
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 1
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn12.AppearanceCell.Options.UseFont = True
        Me.GridColumn12.CustomizationCaption = "Name"
        Me.GridColumn12.FieldName = "Street2"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.OptionsColumn.TabStop = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 2
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn13.AppearanceCell.Options.UseFont = True
        Me.GridColumn13.CustomizationCaption = "Name"
        Me.GridColumn13.FieldName = "Fax"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.OptionsColumn.TabStop = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 6
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn14.AppearanceCell.Options.UseFont = True
        Me.GridColumn14.CustomizationCaption = "Name"
        Me.GridColumn14.FieldName = "City"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.OptionsColumn.TabStop = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 3
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn15.AppearanceCell.Options.UseFont = True
        Me.GridColumn15.CustomizationCaption = "Name"
        Me.GridColumn15.FieldName = "State"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.OptionsColumn.TabStop = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 7
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn16.AppearanceCell.Options.UseFont = True
        Me.GridColumn16.CustomizationCaption = "Name"
        Me.GridColumn16.FieldName = "Country"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.OptionsColumn.TabStop = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 8
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn18.AppearanceCell.Options.UseFont = True
        Me.GridColumn18.CustomizationCaption = "Name"
        Me.GridColumn18.FieldName = "Phone2"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.OptionsColumn.TabStop = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 5
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridColumn19.AppearanceCell.Options.UseFont = True
        Me.GridColumn19.CustomizationCaption = "Name"
        Me.GridColumn19.FieldName = "MobilePhone"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        Me.GridColumn19.OptionsColumn.TabStop = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 9
        '
        'bbiClose
        '
        Me.bbiClose.Caption = "Close"
        Me.bbiClose.Id = 1
        Me.bbiClose.Name = "bbiClose"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Close this window"
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Close this window"
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'frmContacts
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(131, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseForeColor = True
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlBody)
        Me.Controls.Add(Me.pnlNavBar)
        Me.Controls.Add(Me.pnlContentHeader)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmContacts"
        CType(Me.navBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgContactsView.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nbgcCurrentView.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardViewBasic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewPhoneList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardViewDetailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutlookDirectoryTagControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContentHeader.ResumeLayout(False)
        Me.pnlNavBar.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBody.ResumeLayout(False)
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents navBar As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents nbgCurrentView As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents rgContactsView As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents CardViewBasic As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents GridViewPhoneList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblContentTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboSearch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents OutlookDirectoryTagControl1 As OutlookDirectoryTagControl
    Friend WithEvents splitterLeft As System.Windows.Forms.Splitter
    Friend WithEvents pnlContentHeader As OutlookHeaderPanel
    Friend WithEvents pnlNavBar As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As OutlookHeaderPanel
    Friend WithEvents lblNavigationTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents nbgcCurrentView As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDefault As DevExpress.XtraBars.Bar
    Friend WithEvents BarStatus As DevExpress.XtraBars.Bar
    Friend WithEvents biItemCount As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents colName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactPerson As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDepartment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompany As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPinCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobilePhone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ContactsDataSet As BELMEVEL.SmartList.ContactsDataSet
    Friend WithEvents AddressBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AddressTableAdapter As BELMEVEL.SmartList.ContactsDataSetTableAdapters.AddressTableAdapter
    Friend WithEvents CardViewDetailed As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colName1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colContactPerson1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colJobTitle1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDepartment1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompany1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddress1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFax1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCity1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPinCode1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountry1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPhone21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMobilePhone1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStreet As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn18 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
End Class
