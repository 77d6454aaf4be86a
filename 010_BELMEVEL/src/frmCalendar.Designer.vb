<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendar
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
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendar))
Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl
Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator
Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
Me.lblDate = New DevExpress.XtraEditors.LabelControl
Me.ButtonNext = New BELMEVEL.OutlookRoundButton
Me.ButtonPrevious = New BELMEVEL.OutlookRoundButton
Me.SchedulingDataSet = New BELMEVEL.SchedulingDataSet
Me.SchedulingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
Me.SchedulingTableAdapter = New BELMEVEL.SchedulingDataSetTableAdapters.SchedulingTableAdapter
Me.BarAndDockingController1 = New DevExpress.XtraBars.BarAndDockingController(Me.components)
Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
Me.Bar1 = New DevExpress.XtraBars.Bar
Me.bsiExport = New DevExpress.XtraBars.BarSubItem
Me.BarSubItemImport = New DevExpress.XtraBars.BarSubItem
Me.bbiExportToOutlook = New DevExpress.XtraBars.BarButtonItem
Me.bbiImportFromOutlook = New DevExpress.XtraBars.BarButtonItem
Me.bbiExportAppointements = New DevExpress.XtraBars.BarButtonItem
Me.bbiImportAppointments = New DevExpress.XtraBars.BarButtonItem
Me.bbiClose = New DevExpress.XtraBars.BarButtonItem
Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
Me.Panel1 = New DevExpress.XtraEditors.PanelControl
Me.ButtonTimeline = New BELMEVEL.OutlookButton
Me.ButtonMonth = New BELMEVEL.OutlookButton
Me.ButtonWorkWeek = New BELMEVEL.OutlookButton
Me.ButtonWeek = New BELMEVEL.OutlookButton
Me.ButtonDay = New BELMEVEL.OutlookButton
Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
Me.SchedulerStorage2 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog(Me.components)
Me.OpenFileDialog1 = New Vista_Api.OpenFileDialog(Me.components)
Me.toolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
Me.SchedulingDataSetSQL = New BELMEVEL.SchedulingDataSetSQL
Me.SchedulingDataSetSQLBindingSource = New System.Windows.Forms.BindingSource(Me.components)
Me.SchedulingSQLTableAdapter = New BELMEVEL.SchedulingDataSetSQLTableAdapters.SchedulingTableAdapter
CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.PanelControl1.SuspendLayout()
CType(Me.SchedulingDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.SchedulingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.Panel1.SuspendLayout()
CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.PanelControl2.SuspendLayout()
CType(Me.SchedulerStorage2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.SchedulingDataSetSQL, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.SchedulingDataSetSQLBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'SchedulerControl1
'
Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
Me.SchedulerControl1.AppearanceDayHeader.BackColor = System.Drawing.Color.Silver
Me.SchedulerControl1.AppearanceDayHeader.BorderColor = System.Drawing.Color.Silver
Me.SchedulerControl1.AppearanceDayHeader.ForeColor = System.Drawing.Color.White
Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
Me.SchedulerControl1.Location = New System.Drawing.Point(173, 77)
Me.SchedulerControl1.Name = "SchedulerControl1"
Me.SchedulerControl1.Size = New System.Drawing.Size(637, 389)
Me.SchedulerControl1.Start = New Date(2007, 3, 18, 0, 0, 0, 0)
Me.SchedulerControl1.Storage = Me.SchedulerStorage2
Me.SchedulerControl1.WorkTime = New DevExpress.XtraScheduler.TimeOfDayInterval(System.TimeSpan.Parse("08:00:00"), System.TimeSpan.Parse("17:00:00"))
Me.toolTipController1.SetToolTip(Me.SchedulerControl1, "")
'
'SchedulerStorage1
'
'
'DateNavigator1
'
Me.DateNavigator1.AllowBorders = False
Me.DateNavigator1.CalendarAppearance.DayCellSelected.BackColor = System.Drawing.Color.RoyalBlue
Me.DateNavigator1.CalendarAppearance.DayCellSelected.ForeColor = System.Drawing.Color.White
Me.DateNavigator1.CalendarAppearance.DayCellSelected.Options.UseBackColor = True
Me.DateNavigator1.CalendarAppearance.DayCellSelected.Options.UseForeColor = True
Me.DateNavigator1.CalendarAppearance.DayCellToday.BackColor = System.Drawing.Color.Black
Me.DateNavigator1.CalendarAppearance.DayCellToday.ForeColor = System.Drawing.Color.White
Me.DateNavigator1.CalendarAppearance.DayCellToday.Options.UseBackColor = True
Me.DateNavigator1.CalendarAppearance.DayCellToday.Options.UseForeColor = True
Me.DateNavigator1.CalendarAppearance.TitleBackColor = System.Drawing.Color.RoyalBlue
Me.DateNavigator1.CalendarAppearance.TitleForeColor = System.Drawing.Color.White
Me.DateNavigator1.CalendarAppearance.WeekCellBackColor = System.Drawing.Color.Transparent
Me.DateNavigator1.CalendarAppearance.WeekCellForeColor = System.Drawing.Color.Black
Me.DateNavigator1.CalendarAppearance.WeekCellSelected.BackColor = System.Drawing.Color.Transparent
Me.DateNavigator1.CalendarAppearance.WeekCellSelected.ForeColor = System.Drawing.Color.Black
Me.DateNavigator1.CalendarAppearance.WeekCellSelected.Options.UseBackColor = True
Me.DateNavigator1.CalendarAppearance.WeekCellSelected.Options.UseForeColor = True
Me.DateNavigator1.CalendarAppearance.WeekCellToday.BackColor = System.Drawing.Color.Transparent
Me.DateNavigator1.CalendarAppearance.WeekCellToday.ForeColor = System.Drawing.Color.Black
Me.DateNavigator1.CalendarAppearance.WeekCellToday.Options.UseBackColor = True
Me.DateNavigator1.CalendarAppearance.WeekCellToday.Options.UseForeColor = True
Me.DateNavigator1.Cursor = System.Windows.Forms.Cursors.Hand
Me.DateNavigator1.DateTime = New Date(2007, 3, 18, 0, 0, 0, 0)
Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Top
Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
Me.DateNavigator1.Name = "DateNavigator1"
Me.toolTipController1.SetSuperTip(Me.DateNavigator1, Nothing)
Me.DateNavigator1.TabIndex = 0
Me.DateNavigator1.WeekCount = 1
'
'PanelControl1
'
Me.PanelControl1.AllowDrop = True
Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
Me.PanelControl1.Appearance.Options.UseBackColor = True
Me.PanelControl1.Controls.Add(Me.lblDate)
Me.PanelControl1.Controls.Add(Me.ButtonNext)
Me.PanelControl1.Controls.Add(Me.ButtonPrevious)
Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
Me.PanelControl1.Location = New System.Drawing.Point(173, 25)
Me.PanelControl1.Name = "PanelControl1"
Me.PanelControl1.Size = New System.Drawing.Size(637, 52)
Me.toolTipController1.SetSuperTip(Me.PanelControl1, Nothing)
Me.PanelControl1.TabIndex = 5
'
'lblDate
'
Me.lblDate.Appearance.BackColor = System.Drawing.Color.Black
Me.lblDate.Appearance.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, System.Drawing.FontStyle.Bold)
Me.lblDate.Appearance.ForeColor = System.Drawing.Color.Orange
Me.lblDate.Appearance.Options.UseBackColor = True
Me.lblDate.Appearance.Options.UseFont = True
Me.lblDate.Appearance.Options.UseForeColor = True
Me.lblDate.Appearance.Options.UseTextOptions = True
Me.lblDate.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
Me.lblDate.Dock = System.Windows.Forms.DockStyle.Fill
Me.lblDate.Location = New System.Drawing.Point(2, 2)
Me.lblDate.Name = "lblDate"
Me.lblDate.Size = New System.Drawing.Size(520, 48)
Me.toolTipController1.SetSuperTip(Me.lblDate, Nothing)
Me.lblDate.TabIndex = 2
'
'ButtonNext
'
Me.ButtonNext.AlphaBlendAnimationEnabled = True
Me.ButtonNext.AlphaBlendAnimationStep = 25
Me.ButtonNext.BackColor = System.Drawing.SystemColors.Control
Me.ButtonNext.ControlLayout = BELMEVEL.OutlookControlForm.ControlLayoutList.Top
Me.ButtonNext.Dock = System.Windows.Forms.DockStyle.Right
Me.ButtonNext.FocusColor = System.Drawing.Color.Black
Me.ButtonNext.ForeColor = System.Drawing.Color.Black
Me.ButtonNext.FramePenAlpha = CType(255, Byte)
Me.ButtonNext.Location = New System.Drawing.Point(522, 2)
Me.ButtonNext.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonNext.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonNext.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonNext.Name = "ButtonNext"
Me.ButtonNext.Size = New System.Drawing.Size(113, 48)
Me.toolTipController1.SetSuperTip(Me.ButtonNext, Nothing)
Me.ButtonNext.TabIndex = 1
Me.ButtonNext.Text = "Next &>"
Me.ButtonNext.Transparency = CType(255, Byte)
Me.ButtonNext.UpperColorAlpha = CType(100, Byte)
'
'ButtonPrevious
'
Me.ButtonPrevious.AlphaBlendAnimationEnabled = True
Me.ButtonPrevious.AlphaBlendAnimationStep = 25
Me.ButtonPrevious.BackColor = System.Drawing.SystemColors.Control
Me.ButtonPrevious.ControlLayout = BELMEVEL.OutlookControlForm.ControlLayoutList.Left
Me.ButtonPrevious.Dock = System.Windows.Forms.DockStyle.Left
Me.ButtonPrevious.FocusColor = System.Drawing.Color.Black
Me.ButtonPrevious.FramePenAlpha = CType(255, Byte)
Me.ButtonPrevious.Location = New System.Drawing.Point(2, 2)
Me.ButtonPrevious.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonPrevious.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonPrevious.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonPrevious.Name = "ButtonPrevious"
Me.ButtonPrevious.Size = New System.Drawing.Size(111, 48)
Me.toolTipController1.SetSuperTip(Me.ButtonPrevious, Nothing)
Me.ButtonPrevious.TabIndex = 0
Me.ButtonPrevious.Text = "<& Previous"
Me.ButtonPrevious.Transparency = CType(255, Byte)
Me.ButtonPrevious.UpperColorAlpha = CType(100, Byte)
'
'SchedulingDataSet
'
Me.SchedulingDataSet.DataSetName = "SchedulingDataSet"
Me.SchedulingDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
'
'SchedulingBindingSource
'
Me.SchedulingBindingSource.DataMember = "Scheduling"
Me.SchedulingBindingSource.DataSource = Me.SchedulingDataSet
'
'SchedulingTableAdapter
'
Me.SchedulingTableAdapter.ClearBeforeFill = True
'
'BarAndDockingController1
'
Me.BarAndDockingController1.AppearancesBar.DockedBar.BackColor = System.Drawing.Color.Black
Me.BarAndDockingController1.AppearancesBar.DockedBar.ForeColor = System.Drawing.Color.Black
Me.BarAndDockingController1.AppearancesBar.DockedBar.Options.UseBackColor = True
Me.BarAndDockingController1.AppearancesBar.DockedBar.Options.UseForeColor = True
'
'BarManager1
'
Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
Me.BarManager1.DockControls.Add(Me.barDockControlTop)
Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
Me.BarManager1.DockControls.Add(Me.barDockControlRight)
Me.BarManager1.Form = Me
Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiClose, Me.bbiImportFromOutlook, Me.bbiExportToOutlook, Me.bbiExportAppointements, Me.bbiImportAppointments, Me.bsiExport, Me.BarSubItemImport})
Me.BarManager1.MaxItemId = 9
'
'Bar1
'
Me.Bar1.BarAppearance.Normal.BackColor = System.Drawing.Color.Black
Me.Bar1.BarAppearance.Normal.ForeColor = System.Drawing.Color.Black
Me.Bar1.BarAppearance.Normal.Options.UseBackColor = True
Me.Bar1.BarAppearance.Normal.Options.UseForeColor = True
Me.Bar1.DockCol = 0
Me.Bar1.DockRow = 0
Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemImport), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiClose)})
Me.Bar1.Text = "Tools"
Me.Bar1.Visible = True
'
'bsiExport
'
Me.bsiExport.Caption = "Export"
Me.bsiExport.Id = 5
Me.bsiExport.ImageIndex = 2
Me.bsiExport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportToOutlook, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiExportAppointements)})
Me.bsiExport.Name = "bsiExport"
'
'BarSubItemImport
'
Me.BarSubItemImport.Caption = "Import"
Me.BarSubItemImport.Id = 6
Me.BarSubItemImport.ImageIndex = 3
Me.BarSubItemImport.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiImportFromOutlook), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiImportAppointments)})
Me.BarSubItemImport.Name = "BarSubItemImport"
'
'bbiExportToOutlook
'
Me.bbiExportToOutlook.Caption = "Export to Outlook"
Me.bbiExportToOutlook.Enabled = False
Me.bbiExportToOutlook.Id = 2
Me.bbiExportToOutlook.ImageIndex = 0
Me.bbiExportToOutlook.Name = "bbiExportToOutlook"
'
'bbiImportFromOutlook
'
Me.bbiImportFromOutlook.Caption = "Import from Outlook"
Me.bbiImportFromOutlook.Enabled = False
Me.bbiImportFromOutlook.Id = 1
Me.bbiImportFromOutlook.ImageIndex = 1
Me.bbiImportFromOutlook.Name = "bbiImportFromOutlook"
'
'bbiExportAppointements
'
Me.bbiExportAppointements.Caption = "Export to vCalendar"
Me.bbiExportAppointements.Id = 3
Me.bbiExportAppointements.ImageIndex = 9
Me.bbiExportAppointements.Name = "bbiExportAppointements"
'
'bbiImportAppointments
'
Me.bbiImportAppointments.Caption = "Import from vCalendar"
Me.bbiImportAppointments.Id = 4
Me.bbiImportAppointments.ImageIndex = 10
Me.bbiImportAppointments.Name = "bbiImportAppointments"
'
'bbiClose
'
Me.bbiClose.Caption = "Close"
Me.bbiClose.Id = 0
Me.bbiClose.ImageIndex = 5
Me.bbiClose.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
Me.bbiClose.ItemAppearance.Disabled.Options.UseForeColor = True
Me.bbiClose.ItemAppearance.Hovered.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
Me.bbiClose.ItemAppearance.Hovered.Options.UseForeColor = True
Me.bbiClose.ItemAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
Me.bbiClose.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
Me.bbiClose.ItemAppearance.Normal.Options.UseBackColor = True
Me.bbiClose.ItemAppearance.Normal.Options.UseForeColor = True
Me.bbiClose.ItemAppearance.Pressed.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
Me.bbiClose.ItemAppearance.Pressed.Options.UseForeColor = True
Me.bbiClose.Name = "bbiClose"
'
'barDockControlTop
'
Me.barDockControlTop.CausesValidation = False
Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
Me.barDockControlTop.Size = New System.Drawing.Size(843, 23)
'
'barDockControlBottom
'
Me.barDockControlBottom.CausesValidation = False
'
'barDockControlLeft
'
Me.barDockControlLeft.CausesValidation = False
'
'barDockControlRight
'
Me.barDockControlRight.CausesValidation = False
'
'SplitterControl1
'
Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Left
Me.SplitterControl1.Location = New System.Drawing.Point(170, 25)
Me.SplitterControl1.Name = "SplitterControl1"
Me.SplitterControl1.Size = New System.Drawing.Size(3, 441)
Me.SplitterControl1.TabIndex = 8
Me.SplitterControl1.TabStop = False
'
'Panel1
'
Me.Panel1.Appearance.BackColor = System.Drawing.Color.DimGray
Me.Panel1.Appearance.Options.UseBackColor = True
Me.Panel1.Controls.Add(Me.ButtonTimeline)
Me.Panel1.Controls.Add(Me.ButtonMonth)
Me.Panel1.Controls.Add(Me.ButtonWorkWeek)
Me.Panel1.Controls.Add(Me.ButtonWeek)
Me.Panel1.Controls.Add(Me.ButtonDay)
Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
Me.Panel1.Location = New System.Drawing.Point(0, 25)
Me.Panel1.Name = "Panel1"
Me.Panel1.Size = New System.Drawing.Size(170, 441)
Me.toolTipController1.SetSuperTip(Me.Panel1, Nothing)
Me.Panel1.TabIndex = 4
'
'ButtonTimeline
'
Me.ButtonTimeline.AlphaBlendAnimationEnabled = True
Me.ButtonTimeline.AlphaBlendAnimationStep = 25
Me.ButtonTimeline.BackColor = System.Drawing.SystemColors.Control
Me.ButtonTimeline.Location = New System.Drawing.Point(8, 168)
Me.ButtonTimeline.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonTimeline.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonTimeline.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonTimeline.Name = "ButtonTimeline"
Me.ButtonTimeline.Size = New System.Drawing.Size(152, 32)
Me.toolTipController1.SetSuperTip(Me.ButtonTimeline, Nothing)
Me.ButtonTimeline.TabIndex = 7
Me.ButtonTimeline.Text = "&TimeLine"
Me.ButtonTimeline.Transparency = CType(255, Byte)
Me.ButtonTimeline.UpperColorAlpha = CType(100, Byte)
'
'ButtonMonth
'
Me.ButtonMonth.AlphaBlendAnimationEnabled = True
Me.ButtonMonth.AlphaBlendAnimationStep = 25
Me.ButtonMonth.BackColor = System.Drawing.SystemColors.Control
Me.ButtonMonth.Location = New System.Drawing.Point(8, 128)
Me.ButtonMonth.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonMonth.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonMonth.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonMonth.Name = "ButtonMonth"
Me.ButtonMonth.Size = New System.Drawing.Size(152, 32)
Me.toolTipController1.SetSuperTip(Me.ButtonMonth, Nothing)
Me.ButtonMonth.TabIndex = 6
Me.ButtonMonth.Text = "&Month"
Me.ButtonMonth.Transparency = CType(255, Byte)
Me.ButtonMonth.UpperColorAlpha = CType(100, Byte)
'
'ButtonWorkWeek
'
Me.ButtonWorkWeek.AlphaBlendAnimationEnabled = True
Me.ButtonWorkWeek.AlphaBlendAnimationStep = 20
Me.ButtonWorkWeek.BackColor = System.Drawing.SystemColors.Control
Me.ButtonWorkWeek.Location = New System.Drawing.Point(8, 48)
Me.ButtonWorkWeek.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonWorkWeek.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonWorkWeek.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonWorkWeek.Name = "ButtonWorkWeek"
Me.ButtonWorkWeek.Size = New System.Drawing.Size(152, 32)
Me.toolTipController1.SetSuperTip(Me.ButtonWorkWeek, Nothing)
Me.ButtonWorkWeek.TabIndex = 4
Me.ButtonWorkWeek.Text = "&Work Week"
Me.ButtonWorkWeek.Transparency = CType(255, Byte)
Me.ButtonWorkWeek.UpperColorAlpha = CType(100, Byte)
'
'ButtonWeek
'
Me.ButtonWeek.AlphaBlendAnimationEnabled = True
Me.ButtonWeek.AlphaBlendAnimationStep = 20
Me.ButtonWeek.BackColor = System.Drawing.SystemColors.Control
Me.ButtonWeek.Location = New System.Drawing.Point(8, 88)
Me.ButtonWeek.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonWeek.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonWeek.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonWeek.Name = "ButtonWeek"
Me.ButtonWeek.Size = New System.Drawing.Size(152, 32)
Me.toolTipController1.SetSuperTip(Me.ButtonWeek, Nothing)
Me.ButtonWeek.TabIndex = 5
Me.ButtonWeek.Text = "&Week"
Me.ButtonWeek.Transparency = CType(255, Byte)
Me.ButtonWeek.UpperColorAlpha = CType(100, Byte)
'
'ButtonDay
'
Me.ButtonDay.AlphaBlendAnimationEnabled = True
Me.ButtonDay.AlphaBlendAnimationStep = 25
Me.ButtonDay.BackColor = System.Drawing.SystemColors.Control
Me.ButtonDay.Location = New System.Drawing.Point(8, 8)
Me.ButtonDay.MouseOverFramePenAlpha = CType(255, Byte)
Me.ButtonDay.MouseOverInterColorAlpha = CType(20, Byte)
Me.ButtonDay.MouseOverUpperColorAlpha = CType(100, Byte)
Me.ButtonDay.Name = "ButtonDay"
Me.ButtonDay.Size = New System.Drawing.Size(152, 32)
Me.toolTipController1.SetSuperTip(Me.ButtonDay, Nothing)
Me.ButtonDay.TabIndex = 3
Me.ButtonDay.Text = "&Day"
Me.ButtonDay.Transparency = CType(255, Byte)
Me.ButtonDay.UpperColorAlpha = CType(100, Byte)
'
'PanelControl2
'
Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(225, Byte), Integer))
Me.PanelControl2.Appearance.Options.UseBackColor = True
Me.PanelControl2.Controls.Add(Me.DateNavigator1)
Me.PanelControl2.Controls.Add(Me.LabelControl2)
Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
Me.PanelControl2.Location = New System.Drawing.Point(0, 25)
Me.PanelControl2.Name = "PanelControl2"
Me.PanelControl2.Size = New System.Drawing.Size(173, 441)
Me.toolTipController1.SetSuperTip(Me.PanelControl2, Nothing)
Me.PanelControl2.TabIndex = 4
Me.PanelControl2.Visible = False
'
'LabelControl2
'
Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Trebuchet MS", 18.0!, System.Drawing.FontStyle.Bold)
Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
Me.LabelControl2.Location = New System.Drawing.Point(0, 420)
Me.LabelControl2.Name = "LabelControl2"
Me.LabelControl2.Size = New System.Drawing.Size(173, 21)
Me.toolTipController1.SetSuperTip(Me.LabelControl2, Nothing)
Me.LabelControl2.TabIndex = 4
'
'SchedulerStorage2
'
Me.SchedulerStorage2.Appointments.DataSource = Me.SchedulingBindingSource
Me.SchedulerStorage2.Appointments.Mappings.AllDay = "AllDay"
Me.SchedulerStorage2.Appointments.Mappings.Description = "Description"
Me.SchedulerStorage2.Appointments.Mappings.End = "EndTime"
Me.SchedulerStorage2.Appointments.Mappings.Label = "Label"
Me.SchedulerStorage2.Appointments.Mappings.Location = "Location"
Me.SchedulerStorage2.Appointments.Mappings.RecurrenceInfo = "RecurrenceInfo"
Me.SchedulerStorage2.Appointments.Mappings.ReminderInfo = "ReminderInfo"
Me.SchedulerStorage2.Appointments.Mappings.Start = "StartTime"
Me.SchedulerStorage2.Appointments.Mappings.Status = "Status"
Me.SchedulerStorage2.Appointments.Mappings.Subject = "Subject"
Me.SchedulerStorage2.Appointments.Mappings.Type = "EventType"
'
'SaveFileDialog1
'
Me.SaveFileDialog1.Filter = "Schedule files (*.vcs)|*.vcs|All files (*.*)|*.*"
'
'OpenFileDialog1
'
Me.OpenFileDialog1.Filter = "All files (*.*)|*.*"
'
'toolTipController1
'
Me.toolTipController1.AllowHtmlText = True
Me.toolTipController1.ShowBeak = True
'
'SchedulingDataSetSQL
'
Me.SchedulingDataSetSQL.DataSetName = "SchedulingDataSetSQL"
Me.SchedulingDataSetSQL.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
'
'SchedulingDataSetSQLBindingSource
'
Me.SchedulingDataSetSQLBindingSource.DataMember = "Scheduling"
Me.SchedulingDataSetSQLBindingSource.DataSource = Me.SchedulingDataSetSQL
'
'SchedulingSQLTableAdapter
'
Me.SchedulingSQLTableAdapter.ClearBeforeFill = True
'
'frmCalendar
'
Me.Appearance.ForeColor = System.Drawing.Color.SteelBlue
Me.Appearance.Options.UseForeColor = True
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.ClientSize = New System.Drawing.Size(843, 466)
Me.Controls.Add(Me.SchedulerControl1)
Me.Controls.Add(Me.PanelControl1)
Me.Controls.Add(Me.SplitterControl1)
Me.Controls.Add(Me.Panel1)
Me.Controls.Add(Me.PanelControl2)
Me.Controls.Add(Me.barDockControlLeft)
Me.Controls.Add(Me.barDockControlRight)
Me.Controls.Add(Me.barDockControlBottom)
Me.Controls.Add(Me.barDockControlTop)
Me.Name = "frmCalendar"
Me.Text = ":: CALENDAR ::"
Me.toolTipController1.SetToolTip(Me, "")
CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
Me.PanelControl1.ResumeLayout(False)
CType(Me.SchedulingDataSet, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.SchedulingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BarAndDockingController1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
Me.Panel1.ResumeLayout(False)
CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
Me.PanelControl2.ResumeLayout(False)
CType(Me.SchedulerStorage2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.SchedulingDataSetSQL, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.SchedulingDataSetSQLBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonNext As OutlookRoundButton
    Friend WithEvents ButtonPrevious As OutlookRoundButton
    Friend WithEvents SchedulingDataSet As SchedulingDataSet
    Friend WithEvents SchedulingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SchedulingTableAdapter As BELMEVEL.SchedulingDataSetTableAdapters.SchedulingTableAdapter
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonMonth As OutlookButton
    Friend WithEvents ButtonWorkWeek As OutlookButton
    Friend WithEvents ButtonWeek As OutlookButton
    Friend WithEvents ButtonDay As OutlookButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents bbiExportAppointements As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenFileDialog1 As Vista_Api.OpenFileDialog
    Friend WithEvents bbiImportAppointments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiImportFromOutlook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiExportToOutlook As DevExpress.XtraBars.BarButtonItem
    Private WithEvents toolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents bsiExport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItemImport As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ButtonTimeline As OutlookButton
    Friend WithEvents SchedulingDataSetSQL As SchedulingDataSetSQL
    Friend WithEvents SchedulingDataSetSQLBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SchedulingSQLTableAdapter As BELMEVEL.SchedulingDataSetSQLTableAdapters.SchedulingTableAdapter
    Friend WithEvents SchedulerStorage2 As DevExpress.XtraScheduler.SchedulerStorage
End Class
