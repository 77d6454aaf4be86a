<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecurr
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRecurr))
        Me.cmdGenerate = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdClose = New DevExpress.XtraEditors.SimpleButton()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.txtBrAmount = New DevExpress.XtraEditors.TextEdit()
        Me.txtMax = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMin = New DevExpress.XtraEditors.SpinEdit()
        Me.dtpTo = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.dtpFrom = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.chkSaturday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFriday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkThursday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWednesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTuesday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMonday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSunday = New DevExpress.XtraEditors.CheckEdit()
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbExpense = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbLedger = New DevExpress.XtraEditors.LookUpEdit()
        Me.progressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GCNarration = New DevExpress.XtraEditors.GroupControl()
        Me.txtNarration = New Landevel.UI.XpTextBoxFilter()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtBrAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.chkSaturday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFriday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkThursday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWednesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTuesday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSunday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.cmbExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLedger.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCNarration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCNarration.SuspendLayout()
        CType(Me.txtNarration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(152, 568)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(73, 24)
        Me.cmdGenerate.TabIndex = 16
        Me.cmdGenerate.Text = "&Generate"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(384, 568)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(73, 24)
        Me.cmdClose.TabIndex = 17
        Me.cmdClose.Text = "&Close"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtBrAmount)
        Me.GroupControl1.Controls.Add(Me.txtMax)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.txtMin)
        Me.GroupControl1.Controls.Add(Me.dtpTo)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.dtpFrom)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Location = New System.Drawing.Point(16, 176)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(120, 224)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "General Info"
        '
        'txtBrAmount
        '
        Me.txtBrAmount.EditValue = ""
        Me.txtBrAmount.Location = New System.Drawing.Point(24, 192)
        Me.txtBrAmount.Name = "txtBrAmount"
        Me.txtBrAmount.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtBrAmount.Properties.Appearance.Options.UseBackColor = True
        Me.txtBrAmount.Properties.Mask.EditMask = "n2"
        Me.txtBrAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtBrAmount.Size = New System.Drawing.Size(84, 20)
        Me.txtBrAmount.TabIndex = 21
        '
        'txtMax
        '
        Me.txtMax.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMax.Location = New System.Drawing.Point(24, 72)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMax.Properties.Appearance.Options.UseBackColor = True
        Me.txtMax.Properties.IsFloatValue = False
        Me.txtMax.Properties.Mask.EditMask = "N00"
        Me.txtMax.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.txtMax.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMax.Size = New System.Drawing.Size(56, 20)
        Me.txtMax.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(104, 72)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "¨"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(24, 56)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Max Day"
        '
        'txtMin
        '
        Me.txtMin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMin.Location = New System.Drawing.Point(24, 32)
        Me.txtMin.Name = "txtMin"
        Me.txtMin.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.txtMin.Properties.Appearance.Options.UseBackColor = True
        Me.txtMin.Properties.IsFloatValue = False
        Me.txtMin.Properties.Mask.EditMask = "N00"
        Me.txtMin.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.txtMin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtMin.Size = New System.Drawing.Size(56, 20)
        Me.txtMin.TabIndex = 3
        '
        'dtpTo
        '
        Me.dtpTo.EditValue = Nothing
        Me.dtpTo.Location = New System.Drawing.Point(24, 152)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpTo.Properties.Appearance.Options.UseBackColor = True
        Me.dtpTo.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpTo.Size = New System.Drawing.Size(84, 20)
        Me.dtpTo.TabIndex = 9
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(24, 136)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "To"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(88, 32)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "¨"
        '
        'dtpFrom
        '
        Me.dtpFrom.EditValue = Nothing
        Me.dtpFrom.Location = New System.Drawing.Point(24, 112)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpFrom.Properties.Appearance.Options.UseBackColor = True
        Me.dtpFrom.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpFrom.Size = New System.Drawing.Size(84, 20)
        Me.dtpFrom.TabIndex = 7
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(24, 96)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "From"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.chkSaturday)
        Me.GroupControl2.Controls.Add(Me.chkFriday)
        Me.GroupControl2.Controls.Add(Me.chkThursday)
        Me.GroupControl2.Controls.Add(Me.chkWednesday)
        Me.GroupControl2.Controls.Add(Me.chkTuesday)
        Me.GroupControl2.Controls.Add(Me.chkMonday)
        Me.GroupControl2.Controls.Add(Me.chkSunday)
        Me.GroupControl2.Location = New System.Drawing.Point(464, 8)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(120, 392)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Holidays"
        '
        'chkSaturday
        '
        Me.chkSaturday.EditValue = True
        Me.chkSaturday.Location = New System.Drawing.Point(24, 144)
        Me.chkSaturday.Name = "chkSaturday"
        '
        'chkSaturday.Properties
        '
        Me.chkSaturday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSaturday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkSaturday.Properties.Caption = "&Saturday"
        Me.chkSaturday.Size = New System.Drawing.Size(75, 19)
        Me.chkSaturday.TabIndex = 6
        '
        'chkFriday
        '
        Me.chkFriday.Location = New System.Drawing.Point(24, 120)
        Me.chkFriday.Name = "chkFriday"
        '
        'chkFriday.Properties
        '
        Me.chkFriday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkFriday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkFriday.Properties.Caption = "&Friday"
        Me.chkFriday.Size = New System.Drawing.Size(75, 19)
        Me.chkFriday.TabIndex = 5
        '
        'chkThursday
        '
        Me.chkThursday.Location = New System.Drawing.Point(24, 96)
        Me.chkThursday.Name = "chkThursday"
        '
        'chkThursday.Properties
        '
        Me.chkThursday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkThursday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkThursday.Properties.Caption = "T&hursday"
        Me.chkThursday.Size = New System.Drawing.Size(75, 19)
        Me.chkThursday.TabIndex = 4
        '
        'chkWednesday
        '
        Me.chkWednesday.EditValue = True
        Me.chkWednesday.Location = New System.Drawing.Point(24, 72)
        Me.chkWednesday.Name = "chkWednesday"
        '
        'chkWednesday.Properties
        '
        Me.chkWednesday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkWednesday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkWednesday.Properties.Caption = "W&ednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(75, 19)
        Me.chkWednesday.TabIndex = 3
        '
        'chkTuesday
        '
        Me.chkTuesday.Location = New System.Drawing.Point(24, 48)
        Me.chkTuesday.Name = "chkTuesday"
        '
        'chkTuesday.Properties
        '
        Me.chkTuesday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTuesday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkTuesday.Properties.Caption = "&Tuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(75, 19)
        Me.chkTuesday.TabIndex = 2
        '
        'chkMonday
        '
        Me.chkMonday.Location = New System.Drawing.Point(24, 24)
        Me.chkMonday.Name = "chkMonday"
        '
        'chkMonday.Properties
        '
        Me.chkMonday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMonday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkMonday.Properties.Caption = "&Monday"
        Me.chkMonday.Size = New System.Drawing.Size(75, 19)
        Me.chkMonday.TabIndex = 1
        '
        'chkSunday
        '
        Me.chkSunday.Location = New System.Drawing.Point(24, 168)
        Me.chkSunday.Name = "chkSunday"
        '
        'chkSunday.Properties
        '
        Me.chkSunday.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSunday.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.chkSunday.Properties.Caption = "S&unday"
        Me.chkSunday.Size = New System.Drawing.Size(75, 19)
        Me.chkSunday.TabIndex = 0
        '
        'grd
        '
        Me.grd.AllowEditing = True
        Me.grd.BackColor = System.Drawing.Color.White
        Me.grd.CellModel = Nothing
        Me.grd.ControlInfo = Nothing
        Me.grd.ForeColor = System.Drawing.Color.Black
        Me.grd.Location = New System.Drawing.Point(144, 8)
        Me.grd.Name = "grd"
        Me.grd.ShowCurrentCellBorderBehavior = True
        Me.grd.Size = New System.Drawing.Size(312, 392)
        Me.grd.SmartSizeBox = True
        Me.grd.TabIndex = 8
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(56, 32)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Ledger"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(9, 24)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "Expense"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Options.UseTextOptions = True
        Me.LabelControl9.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(33, 8)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl9.TabIndex = 11
        Me.LabelControl9.Text = "Date"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(25, 56)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl6.TabIndex = 12
        Me.LabelControl6.Text = "Amount"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.LabelControl10)
        Me.GroupControl3.Controls.Add(Me.cmbExpense)
        Me.GroupControl3.Controls.Add(Me.cmbLedger)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Location = New System.Drawing.Point(16, 8)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(120, 160)
        Me.GroupControl3.TabIndex = 1
        Me.GroupControl3.Text = "Sample Entry"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(92, 32)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl11.TabIndex = 14
        Me.LabelControl11.Text = "¨"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl10.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(92, 96)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "¨"
        '
        'cmbExpense
        '
        Me.cmbExpense.Location = New System.Drawing.Point(24, 112)
        Me.cmbExpense.Name = "cmbExpense"
        Me.cmbExpense.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbExpense.Properties.ImmediatePopup = True
        Me.cmbExpense.Size = New System.Drawing.Size(64, 20)
        Me.cmbExpense.TabIndex = 2
        '
        'cmbLedger
        '
        Me.cmbLedger.Location = New System.Drawing.Point(24, 48)
        Me.cmbLedger.Name = "cmbLedger"
        '
        'cmbLedger.Properties
        '
        Me.cmbLedger.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cmbLedger.Properties.SortColumnIndex = 1
        Me.cmbLedger.Size = New System.Drawing.Size(64, 20)
        Me.cmbLedger.TabIndex = 1
        '
        'progressBar
        '
        Me.progressBar.Enabled = False
        Me.progressBar.Location = New System.Drawing.Point(200, 408)
        Me.progressBar.Name = "progressBar"
        '
        'progressBar.Properties
        '
        Me.progressBar.Properties.Appearance.Options.UseTextOptions = True
        Me.progressBar.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.progressBar.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.progressBar.Properties.PercentView = True
        Me.progressBar.Properties.ShowTitle = True
        Me.progressBar.Size = New System.Drawing.Size(104, 48)
        Me.progressBar.TabIndex = 15
        '
        'GCNarration
        '
        Me.GCNarration.Controls.Add(Me.txtNarration)
        Me.GCNarration.Controls.Add(Me.LabelControl13)
        Me.GCNarration.Location = New System.Drawing.Point(16, 400)
        Me.GCNarration.Name = "GCNarration"
        Me.GCNarration.Size = New System.Drawing.Size(120, 160)
        Me.GCNarration.TabIndex = 18
        Me.GCNarration.Text = "Narration"
        '
        'txtNarration
        '
        Me.txtNarration.CustomFormex_Cancel = Nothing
        Me.txtNarration.CustomFormex_ContextSensitiveUC = Nothing
        Me.txtNarration.CustomFormex_EntryUC = Nothing
        Me.txtNarration.CustomFormex_OK = Nothing
        Me.txtNarration.CustomFormex_PopupTextBoxFilter = Nothing
        Me.txtNarration.CustomFormex_SelectedUCControl = Nothing
        Me.txtNarration.CustomFormex_BELMEVELForm = Nothing
        Me.txtNarration.CustomFormex_BELMEVELTabIndex = Nothing
        Me.txtNarration.CustomFormex_XMLTABs = Nothing
        Me.txtNarration.Location = New System.Drawing.Point(16, 16)
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Properties.MaxLength = 255
        Me.txtNarration.Size = New System.Drawing.Size(89, 20)
        Me.txtNarration.TabIndex = 4
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl13.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(104, 16)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(5, 13)
        Me.LabelControl13.TabIndex = 19
        Me.LabelControl13.Text = "¨"
        '
        'frmRecurr
        '
        Me.ClientSize = New System.Drawing.Size(592, 592)
        Me.Controls.Add(Me.GCNarration)
        Me.Controls.Add(Me.progressBar)
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.cmdGenerate)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.grd)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRecurr"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generate Voucher"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtBrAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.chkSaturday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFriday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkThursday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWednesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTuesday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSunday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.cmbExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLedger.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GCNarration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GCNarration.ResumeLayout(False)
        CType(Me.txtNarration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdGenerate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtBrAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMax As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents dtpTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkSaturday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFriday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkThursday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWednesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTuesday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMonday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSunday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbExpense As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbLedger As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GCNarration As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtNarration As Landevel.UI.XpTextBoxFilter
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
End Class
