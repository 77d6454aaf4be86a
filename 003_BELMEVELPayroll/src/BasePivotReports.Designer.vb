<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BasePivotReports
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Bar2 = New DevExpress.XtraBars.Bar
        Me.Bar1 = New DevExpress.XtraBars.Bar
        Me.PivotGrd = New DevExpress.XtraPivotGrid.PivotGridControl
        Me.Bar3 = New DevExpress.XtraBars.Bar
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.lblTitle = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtEditEndDate = New Landevel.UI.XpDateTimePicker2
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtEditStartDate = New Landevel.UI.XpDateTimePicker2
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar5 = New DevExpress.XtraBars.Bar
        Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.barExport = New DevExpress.XtraBars.BarButtonItem
        Me.barClose = New DevExpress.XtraBars.BarButtonItem
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboViews = New Landevel.UI.XpLookUpComboBox
        Me.chkFinalised = New Landevel.UI.XpCheckBox2
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 2"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.Text = "Custom 2"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 1"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.Text = "Custom 1"
        '
        'PivotGrd
        '
        Me.PivotGrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGrd.Location = New System.Drawing.Point(4, 60)
        Me.PivotGrd.Name = "PivotGrd"
        Me.PivotGrd.OptionsCustomization.AllowResize = True
        Me.PivotGrd.OptionsCustomization.CustomizationFormBounds = New System.Drawing.Rectangle(646, 235, 250, 350)
        Me.PivotGrd.OptionsPrint.PrintDesktopColors = DevExpress.Utils.DefaultBoolean.[True]
        Me.PivotGrd.Size = New System.Drawing.Size(744, 223)
        Me.PivotGrd.TabIndex = 14
        '
        'Bar3
        '
        Me.Bar3.BarName = "Custom 3"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.Text = "Custom 3"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lblTitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(4, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(744, 56)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Times New Roman", 30.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(2, 2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(740, 52)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.Panel1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(4, 30)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(744, 30)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dtEditEndDate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.btnApply)
        Me.Panel1.Controls.Add(Me.dtEditStartDate)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(4, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(596, 24)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(200, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Todate"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtEditEndDate
        '
        Me.dtEditEndDate.CurrentDate = New Date(2013, 9, 19, 0, 0, 0, 0)
        Me.dtEditEndDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtEditEndDate.DisplayFormat = "dd-MMM-yyyy"
        Me.dtEditEndDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.dtEditEndDate.EditValue = New Date(2009, 8, 26, 0, 0, 0, 0)
        Me.dtEditEndDate.EditWidth = 80
        Me.dtEditEndDate.FirstOfTheMonth = True
        Me.dtEditEndDate.IsDirty = False
        Me.dtEditEndDate.Location = New System.Drawing.Point(280, 0)
        Me.dtEditEndDate.Name = "dtEditEndDate"
        Me.dtEditEndDate.NextEndTime = Nothing
        Me.dtEditEndDate.NextStartTime = Nothing
        Me.dtEditEndDate.Properties.AllowFocused = False
        Me.dtEditEndDate.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.CalendarTimeProperties.Appearance.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.CalendarTimeProperties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceDropDown.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.dtEditEndDate.Properties.CalendarTimeProperties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditEndDate.Properties.CustomFormat = "dd-MMM-yyyy"
        Me.dtEditEndDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtEditEndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtEditEndDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtEditEndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtEditEndDate.Properties.PickDate = Nothing
        Me.dtEditEndDate.SecEndDate = Nothing
        Me.dtEditEndDate.Size = New System.Drawing.Size(80, 24)
        Me.dtEditEndDate.TabIndex = 1
        '
        'btnApply
        '
        Me.btnApply.Image = Global.BELMEVEL.Payroll.My.Resources.Resources._26x26_ActivityHistoryView
        Me.btnApply.Location = New System.Drawing.Point(444, 0)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(120, 24)
        Me.btnApply.TabIndex = 3
        Me.btnApply.Text = "Refresh data"
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Fromdate"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtEditStartDate
        '
        Me.dtEditStartDate.CurrentDate = New Date(2013, 9, 19, 0, 0, 0, 0)
        Me.dtEditStartDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtEditStartDate.DisplayFormat = "dd-MMM-yyyy"
        Me.dtEditStartDate.Dock = System.Windows.Forms.DockStyle.Left
        Me.dtEditStartDate.EditValue = New Date(2009, 8, 26, 0, 0, 0, 0)
        Me.dtEditStartDate.EditWidth = 80
        Me.dtEditStartDate.FirstOfTheMonth = True
        Me.dtEditStartDate.IsDirty = False
        Me.dtEditStartDate.Location = New System.Drawing.Point(120, 0)
        Me.dtEditStartDate.Name = "dtEditStartDate"
        Me.dtEditStartDate.NextEndTime = Nothing
        Me.dtEditStartDate.NextStartTime = Nothing
        Me.dtEditStartDate.Properties.AllowFocused = False
        Me.dtEditStartDate.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.CalendarTimeProperties.Appearance.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.CalendarTimeProperties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceDisabled.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceDropDown.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceFocused.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.dtEditStartDate.Properties.CalendarTimeProperties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.dtEditStartDate.Properties.CustomFormat = "dd-MMM-yyyy"
        Me.dtEditStartDate.Properties.DisplayFormat.FormatString = "dd-MMM-yyyy"
        Me.dtEditStartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtEditStartDate.Properties.EditFormat.FormatString = "dd-MMM-yyyy"
        Me.dtEditStartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtEditStartDate.Properties.PickDate = Nothing
        Me.dtEditStartDate.SecEndDate = Nothing
        Me.dtEditStartDate.Size = New System.Drawing.Size(80, 24)
        Me.dtEditStartDate.TabIndex = 12
        '
        'BarManager1
        '
        Me.BarManager1.AllowCustomization = False
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar5})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barClose, Me.barExport})
        '
        'Bar5
        '
        Me.Bar5.BarName = "Tools"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 0
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar5.Text = "Tools"
        '
        'BarAndDockingController1
        '
        Me.BarAndDockingController1.AppearancesDocking.DockPanelsButtonPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesDocking.HideContainer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesDocking.HideContainer.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesDocking.SelectedTabPageButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesDocking.SelectedTabPageButton.Options.UseFont = True
        Me.BarAndDockingController1.AppearancesDocking.TabControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarAndDockingController1.AppearancesDocking.TabControl.Options.UseFont = True
        '
        'barDockControlTop
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(752, 28)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 323)
        Me.barDockControlBottom.Size = New System.Drawing.Size(752, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 28)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 295)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(752, 28)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 295)
        '
        'barExport
        '
        Me.barExport.Caption = "Export"
        Me.barExport.Id = 1
        Me.barExport.Name = "barExport"
        '
        'barClose
        '
        Me.barClose.Caption = "Close"
        Me.barClose.Id = 0
        Me.barClose.Name = "barClose"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.Label3)
        Me.PanelControl3.Controls.Add(Me.cboViews)
        Me.PanelControl3.Controls.Add(Me.chkFinalised)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(4, 34)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(744, 26)
        Me.PanelControl3.TabIndex = 15
        Me.PanelControl3.Text = "PanelControl3"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(2, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 22)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Views:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboViews
        '
        Me.cboViews.CodeMember = Nothing
        Me.cboViews.CurLookUpEdit = Nothing
        Me.cboViews.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboViews.DropDownWidth = 150
        Me.cboViews.EditValue = ""
        Me.cboViews.EditWidth = 200
        Me.cboViews.HideColumns = True
        Me.cboViews.IsDirty = False
        Me.cboViews.Location = New System.Drawing.Point(122, 2)
        Me.cboViews.Name = "cboViews"
        Me.cboViews.NullText = ""
        Me.cboViews.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.cboViews.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cboViews.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.cboViews.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cboViews.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.cboViews.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cboViews.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.cboViews.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.cboViews.Properties.AutoExpandAllNodes = False
        Me.cboViews.Properties.DropDownRows = 15
        Me.cboViews.RefreshLookUpList = True
        Me.cboViews.SelectedCode = Nothing
        Me.cboViews.SelectedText = ""
        Me.cboViews.SelectLookUpOnKeyAndClick = False
        Me.cboViews.SetTextOnSelecting = False
        Me.cboViews.ShowPopupShadow = True
        Me.cboViews.Size = New System.Drawing.Size(200, 22)
        Me.cboViews.TabIndex = 1
        '
        'chkFinalised
        '
        Me.chkFinalised.BindingField = Nothing
        Me.chkFinalised.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFinalised.IsDirty = False
        Me.chkFinalised.Location = New System.Drawing.Point(322, 2)
        Me.chkFinalised.Name = "chkFinalised"
        Me.chkFinalised.Properties.AppearanceDisabled.Options.UseTextOptions = True
        Me.chkFinalised.Properties.AppearanceDisabled.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkFinalised.Properties.AppearanceFocused.Options.UseTextOptions = True
        Me.chkFinalised.Properties.AppearanceFocused.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkFinalised.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.chkFinalised.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkFinalised.Properties.Caption = "Is Finalised"
        Me.chkFinalised.Size = New System.Drawing.Size(420, 22)
        Me.chkFinalised.TabIndex = 4
        '
        'BasePivotReports
        '
        Me.ClientSize = New System.Drawing.Size(752, 323)
        Me.Controls.Add(Me.PivotGrd)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.KeyPreview = True
        Me.Name = "BasePivotReports"
        Me.Text = "FTAX2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents PivotGrd As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtEditEndDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtEditStartDate As Landevel.UI.XpDateTimePicker2
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar5 As DevExpress.XtraBars.Bar
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboViews As Landevel.UI.XpLookUpComboBox
    Friend WithEvents chkFinalised As Landevel.UI.XpCheckBox2
End Class
