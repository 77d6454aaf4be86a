Partial Class frmMachineDefinition
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private WithEvents lblDescription As System.Windows.Forms.Label
	Private WithEvents lblName As System.Windows.Forms.Label
	Private WithEvents txtMachineDefinition As Landevel.UI.XpTextBoxFilter
	Private WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Private WithEvents lblVendor As System.Windows.Forms.Label
	Friend WithEvents cboVendor As BELMEVEL.UI.Controls.AutoCompleteCombo
	Private WithEvents lblWarranty As System.Windows.Forms.Label
	Friend WithEvents cboWarranty As BELMEVEL.UI.Controls.AutoCompleteCombo
	Private WithEvents lblLocation As System.Windows.Forms.Label
	Private WithEvents cboLocation As BELMEVEL.UI.Controls.AutoCompleteCombo
	Private WithEvents lblInstallationDate As System.Windows.Forms.Label
	Private WithEvents lblSerialNumber As System.Windows.Forms.Label
	Private WithEvents lblModelYear As System.Windows.Forms.Label
	Friend WithEvents dtInstallationDate As BELMEVEL.UI.Controls.TallyDateBlank
	Private WithEvents txtSerialNumber As Landevel.UI.XpTextBoxFilter
	Private WithEvents txtModelYear As Landevel.UI.XpTextBoxFilter
	Friend WithEvents lblsubTitlleMaintenance As Global.SeparatorLabel
	Private WithEvents lblMaintenanceProcedure As System.Windows.Forms.Label
	Friend WithEvents txtMaintenanceProcedure As Landevel.UI.XpTextBox
	Private WithEvents lblMaintenanceOperatingCost As System.Windows.Forms.Label
	Friend WithEvents txtMaintenanceOperatingCost As Landevel.UI.XpTextBox
	Friend WithEvents cboMaintenanceOpertingCostPer As Landevel.UI.XpComboBox
	Private WithEvents lblMaintenanceOperatingCostEffectiveDate As System.Windows.Forms.Label
	Friend WithEvents dtMaintenanceOperatingCostEffectiveDate As BELMEVEL.UI.Controls.TallyDateBlank
	Private WithEvents lblMaintenancePieceCost As System.Windows.Forms.Label
	Friend WithEvents txtMaintenancePieceCost As Landevel.UI.XpTextBox
	Private WithEvents lblMaintenancePieceCostEffectiveDate As System.Windows.Forms.Label
	Friend WithEvents dtMaintenancePieceCostEffectiveDate As BELMEVEL.UI.Controls.TallyDateBlank
	Private WithEvents lblMaintenanceFixedOverhead As System.Windows.Forms.Label
	Friend WithEvents txtMaintenanceFixedOverheadValue As Landevel.UI.XpTextBox
	Friend WithEvents cboMaintenanceFixedOverheadValuePer As Landevel.UI.XpComboBox
	Private WithEvents lblMaintenanceFixedOverheadEffectiveDate As System.Windows.Forms.Label
	Friend WithEvents dtMaintenanceFixedOverheadEffectiveDate As BELMEVEL.UI.Controls.TallyDateBlank
	Friend WithEvents pnlMaintenanceFixedOverhead As System.Windows.Forms.Panel
	Friend WithEvents rdoMaintenanceFixedOverheadPercentage As Landevel.UI.XpRadioButton
	Friend WithEvents rdoMaintenanceFixedOverheadAmount As Landevel.UI.XpRadioButton
	Private WithEvents lblMaintenanceFixedOverheadValue As System.Windows.Forms.Label
	Private WithEvents lblMaintenanceVariableOverhead As System.Windows.Forms.Label
	Friend WithEvents pnlMaintenanceVariableOverhead As System.Windows.Forms.Panel
	Friend WithEvents rdoMaintenanceVariableOverheadPercentage As Landevel.UI.XpRadioButton
	Friend WithEvents rdoMaintenanceVariableOverheadAmount As Landevel.UI.XpRadioButton
	Private WithEvents lblMaintenanceVariableOverheadValue As System.Windows.Forms.Label
	Friend WithEvents txtMaintenanceVariableOverheadValue As Landevel.UI.XpTextBox
	Friend WithEvents cboMaintenanceVariableOverheadValuePer As Landevel.UI.XpComboBox
	Private WithEvents lblMaintenanceVariableOverheadEffectiveDate As System.Windows.Forms.Label
	Friend WithEvents dtMaintenanceVariableOverheadEffectiveDate As BELMEVEL.UI.Controls.TallyDateBlank
	Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.lblDescription = New System.Windows.Forms.Label
		Me.lblName = New System.Windows.Forms.Label
		Me.txtMachineDefinition = New Landevel.UI.XpTextBoxFilter
		Me.txtDescription = New Landevel.UI.XpTextBoxFilter
		Me.Panel2 = New System.Windows.Forms.Panel
		Me.lblVendor = New System.Windows.Forms.Label
		Me.cboVendor = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.lblWarranty = New System.Windows.Forms.Label
		Me.cboWarranty = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.lblLocation = New System.Windows.Forms.Label
		Me.cboLocation = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.lblInstallationDate = New System.Windows.Forms.Label
		Me.lblSerialNumber = New System.Windows.Forms.Label
		Me.lblModelYear = New System.Windows.Forms.Label
		Me.dtInstallationDate = New BELMEVEL.UI.Controls.TallyDateBlank
		Me.txtSerialNumber = New Landevel.UI.XpTextBoxFilter
		Me.txtModelYear = New Landevel.UI.XpTextBoxFilter
		Me.lblsubTitlleMaintenance = New SeparatorLabel
		Me.lblMaintenanceProcedure = New System.Windows.Forms.Label
		Me.txtMaintenanceProcedure = New Landevel.UI.xptextbox
		Me.lblMaintenanceOperatingCost = New System.Windows.Forms.Label
		Me.txtMaintenanceOperatingCost = New Landevel.UI.xptextbox
		Me.cboMaintenanceOpertingCostPer = New Landevel.UI.xpcombobox
		Me.lblMaintenanceOperatingCostEffectiveDate = New System.Windows.Forms.Label
		Me.dtMaintenanceOperatingCostEffectiveDate = New BELMEVEL.UI.Controls.TallyDateBlank
		Me.lblMaintenancePieceCost = New System.Windows.Forms.Label
		Me.txtMaintenancePieceCost = New Landevel.UI.xptextbox
		Me.lblMaintenancePieceCostEffectiveDate = New System.Windows.Forms.Label
		Me.dtMaintenancePieceCostEffectiveDate = New BELMEVEL.UI.Controls.TallyDateBlank
		Me.lblMaintenanceFixedOverhead = New System.Windows.Forms.Label
		Me.txtMaintenanceFixedOverheadValue = New Landevel.UI.xptextbox
		Me.cboMaintenanceFixedOverheadValuePer = New Landevel.UI.xpcombobox
		Me.lblMaintenanceFixedOverheadEffectiveDate = New System.Windows.Forms.Label
		Me.dtMaintenanceFixedOverheadEffectiveDate = New BELMEVEL.UI.Controls.TallyDateBlank
		Me.pnlMaintenanceFixedOverhead = New System.Windows.Forms.Panel
		Me.rdoMaintenanceFixedOverheadPercentage = New Landevel.UI.xpradiobutton
		Me.rdoMaintenanceFixedOverheadAmount = New Landevel.UI.xpradiobutton
		Me.lblMaintenanceFixedOverheadValue = New System.Windows.Forms.Label
		Me.lblMaintenanceVariableOverhead = New System.Windows.Forms.Label
		Me.pnlMaintenanceVariableOverhead = New System.Windows.Forms.Panel
		Me.rdoMaintenanceVariableOverheadPercentage = New Landevel.UI.xpradiobutton
		Me.rdoMaintenanceVariableOverheadAmount = New Landevel.UI.xpradiobutton
		Me.lblMaintenanceVariableOverheadValue = New System.Windows.Forms.Label
		Me.txtMaintenanceVariableOverheadValue = New Landevel.UI.xptextbox
		Me.cboMaintenanceVariableOverheadValuePer = New Landevel.UI.xpcombobox
		Me.lblMaintenanceVariableOverheadEffectiveDate = New System.Windows.Forms.Label
		Me.dtMaintenanceVariableOverheadEffectiveDate = New BELMEVEL.UI.Controls.TallyDateBlank
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.Panel2.SuspendLayout()
		Me.pnlMaintenanceFixedOverhead.SuspendLayout()
		Me.pnlMaintenanceVariableOverhead.SuspendLayout()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolTip1
		'
		Me.ToolTip1.IsBalloon = True
		Me.ToolTip1.UseAnimation = False
		Me.ToolTip1.UseFading = False
		'
		'lblDescription
		'
		Me.lblDescription.BackColor = System.Drawing.Color.Transparent
		Me.lblDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDescription.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDescription.ForeColor = System.Drawing.Color.Black
		Me.lblDescription.Location = New System.Drawing.Point(295, 4)
		Me.lblDescription.Name = "lblDescription"
		Me.lblDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDescription.Size = New System.Drawing.Size(104, 19)
		Me.lblDescription.TabIndex = 4
		Me.lblDescription.Text = "Description*  "
		Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblName
		'
		Me.lblName.BackColor = System.Drawing.Color.Transparent
		Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblName.ForeColor = System.Drawing.Color.Black
		Me.lblName.Location = New System.Drawing.Point(10, 4)
		Me.lblName.Name = "lblName"
		Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblName.Size = New System.Drawing.Size(105, 19)
		Me.lblName.TabIndex = 0
		Me.lblName.Text = "Machine Definition*  "
		Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtMachineDefinition
		'
		Me.txtMachineDefinition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMachineDefinition.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtMachineDefinition.Location = New System.Drawing.Point(118, 3)
		Me.txtMachineDefinition.Name = "txtMachineDefinition"
		Me.txtMachineDefinition.OnFocusSelectAll = True
		Me.txtMachineDefinition.Size = New System.Drawing.Size(173, 21)
		Me.txtMachineDefinition.TabIndex = 1
		'
		'txtDescription
		'
		Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtDescription.Location = New System.Drawing.Point(401, 3)
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.OnFocusSelectAll = True
		Me.txtDescription.Size = New System.Drawing.Size(249, 21)
		Me.txtDescription.TabIndex = 5
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.Transparent
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblVendor, Me.cboVendor, Me.lblWarranty, Me.cboWarranty, Me.lblLocation, Me.cboLocation, Me.lblInstallationDate, Me.lblSerialNumber, Me.lblModelYear, Me.dtInstallationDate, Me.txtSerialNumber, Me.txtModelYear})
		Me.Panel2.Location = New System.Drawing.Point(3, 30)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(792, 168)
		Me.Panel2.TabIndex = 6
		'
		'lblVendor
		'
		Me.lblVendor.BackColor = System.Drawing.Color.Transparent
		Me.lblVendor.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblVendor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblVendor.ForeColor = System.Drawing.Color.Black
		Me.lblVendor.Location = New System.Drawing.Point(7, 120)
		Me.lblVendor.Name = "lblVendor"
		Me.lblVendor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblVendor.Size = New System.Drawing.Size(104, 19)
		Me.lblVendor.TabIndex = 881
		Me.lblVendor.Text = "Vendor  "
		Me.lblVendor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboVendor
		'
		Me.cboVendor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.cboVendor.cmbMain = Nothing
		Me.cboVendor.cmbOne = Nothing
		Me.cboVendor.cmbPrimary = Nothing
		Me.cboVendor.cmbTwo = Nothing
		Me.cboVendor.ColOneWidth = 95
		Me.cboVendor.ColTwoWidth = 150
		Me.cboVendor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboVendor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cboVendor.ItemHeight = 13
		Me.cboVendor.Location = New System.Drawing.Point(112, 118)
		Me.cboVendor.Name = "cboVendor"
		Me.cboVendor.RowCount = 7
		Me.cboVendor.Size = New System.Drawing.Size(255, 21)
		Me.cboVendor.TabIndex = 16
		Me.cboVendor.TextFeed = Nothing
		Me.cboVendor.ValueMember = Nothing
		'
		'lblWarranty
		'
		Me.lblWarranty.BackColor = System.Drawing.Color.Transparent
		Me.lblWarranty.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWarranty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWarranty.ForeColor = System.Drawing.Color.Black
		Me.lblWarranty.Location = New System.Drawing.Point(407, 120)
		Me.lblWarranty.Name = "lblWarranty"
		Me.lblWarranty.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWarranty.Size = New System.Drawing.Size(103, 19)
		Me.lblWarranty.TabIndex = 1043
		Me.lblWarranty.Text = "Warranty  "
		Me.lblWarranty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboWarranty
		'
		Me.cboWarranty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.cboWarranty.cmbMain = Nothing
		Me.cboWarranty.cmbOne = Nothing
		Me.cboWarranty.cmbPrimary = Nothing
		Me.cboWarranty.cmbTwo = Nothing
		Me.cboWarranty.ColOneWidth = 95
		Me.cboWarranty.ColTwoWidth = 150
		Me.cboWarranty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboWarranty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cboWarranty.ItemHeight = 13
		Me.cboWarranty.Location = New System.Drawing.Point(513, 118)
		Me.cboWarranty.Name = "cboWarranty"
		Me.cboWarranty.RowCount = 7
		Me.cboWarranty.Size = New System.Drawing.Size(255, 21)
		Me.cboWarranty.TabIndex = 17
		Me.cboWarranty.TextFeed = Nothing
		Me.cboWarranty.ValueMember = Nothing
		'
		'lblLocation
		'
		Me.lblLocation.BackColor = System.Drawing.Color.Transparent
		Me.lblLocation.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLocation.ForeColor = System.Drawing.Color.Black
		Me.lblLocation.Location = New System.Drawing.Point(7, 80)
		Me.lblLocation.Name = "lblLocation"
		Me.lblLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLocation.Size = New System.Drawing.Size(104, 19)
		Me.lblLocation.TabIndex = 1034
		Me.lblLocation.Text = "Location  "
		Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'cboLocation
		'
		Me.cboLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.cboLocation.cmbMain = Nothing
		Me.cboLocation.cmbOne = Nothing
		Me.cboLocation.cmbPrimary = Nothing
		Me.cboLocation.cmbTwo = Nothing
		Me.cboLocation.ColOneWidth = 95
		Me.cboLocation.ColTwoWidth = 150
		Me.cboLocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.cboLocation.ItemHeight = 13
		Me.cboLocation.Location = New System.Drawing.Point(112, 78)
		Me.cboLocation.Name = "cboLocation"
		Me.cboLocation.RowCount = 7
		Me.cboLocation.Size = New System.Drawing.Size(255, 21)
		Me.cboLocation.TabIndex = 14
		Me.cboLocation.TextFeed = Nothing
		Me.cboLocation.ValueMember = Nothing
		'
		'lblInstallationDate
		'
		Me.lblInstallationDate.BackColor = System.Drawing.Color.Transparent
		Me.lblInstallationDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInstallationDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInstallationDate.ForeColor = System.Drawing.Color.Black
		Me.lblInstallationDate.Location = New System.Drawing.Point(359, 80)
		Me.lblInstallationDate.Name = "lblInstallationDate"
		Me.lblInstallationDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInstallationDate.Size = New System.Drawing.Size(151, 19)
		Me.lblInstallationDate.TabIndex = 1046
		Me.lblInstallationDate.Text = "Installation Date    "
		Me.lblInstallationDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblSerialNumber
		'
		Me.lblSerialNumber.BackColor = System.Drawing.Color.Transparent
		Me.lblSerialNumber.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSerialNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSerialNumber.ForeColor = System.Drawing.Color.Black
		Me.lblSerialNumber.Location = New System.Drawing.Point(7, 39)
		Me.lblSerialNumber.Name = "lblSerialNumber"
		Me.lblSerialNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSerialNumber.Size = New System.Drawing.Size(104, 19)
		Me.lblSerialNumber.TabIndex = 1074
		Me.lblSerialNumber.Text = "Serial No.  "
		Me.lblSerialNumber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblModelYear
		'
		Me.lblModelYear.BackColor = System.Drawing.Color.Transparent
		Me.lblModelYear.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblModelYear.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblModelYear.ForeColor = System.Drawing.Color.Black
		Me.lblModelYear.Location = New System.Drawing.Point(407, 39)
		Me.lblModelYear.Name = "lblModelYear"
		Me.lblModelYear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblModelYear.Size = New System.Drawing.Size(103, 19)
		Me.lblModelYear.TabIndex = 1079
		Me.lblModelYear.Text = "Model Year  "
		Me.lblModelYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'dtInstallationDate
		'
		Me.dtInstallationDate.Location = New System.Drawing.Point(513, 77)
		Me.dtInstallationDate.Name = "dtInstallationDate"
		Me.dtInstallationDate.NullValue = New Date(CType(0, Long))
		Me.dtInstallationDate.Size = New System.Drawing.Size(118, 20)
		Me.dtInstallationDate.TabIndex = 1048
		Me.dtInstallationDate.Value = New Date(CType(0, Long))
		Me.dtInstallationDate.ValueDefault = "01-JAN-40"
		'
		'txtSerialNumber
		'
		Me.txtSerialNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtSerialNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtSerialNumber.Location = New System.Drawing.Point(112, 37)
		Me.txtSerialNumber.Name = "txtSerialNumber"
		Me.txtSerialNumber.OnFocusSelectAll = True
		Me.txtSerialNumber.Size = New System.Drawing.Size(255, 21)
		Me.txtSerialNumber.TabIndex = 12
		'
		'txtModelYear
		'
		Me.txtModelYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtModelYear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtModelYear.Location = New System.Drawing.Point(513, 37)
		Me.txtModelYear.Name = "txtModelYear"
		Me.txtModelYear.OnFocusSelectAll = True
		Me.txtModelYear.Size = New System.Drawing.Size(255, 21)
		Me.txtModelYear.TabIndex = 13
		'
		'lblsubTitlleMaintenance
		'
		Me.lblsubTitlleMaintenance.Location = New System.Drawing.Point(3, 202)
		Me.lblsubTitlleMaintenance.Name = "lblsubTitlleMaintenance"
		Me.lblsubTitlleMaintenance.Size = New System.Drawing.Size(797, 20)
		Me.lblsubTitlleMaintenance.TabIndex = 914
		Me.lblsubTitlleMaintenance.Text = "Maintenance"
		'
		'lblMaintenanceProcedure
		'
		Me.lblMaintenanceProcedure.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceProcedure.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceProcedure.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceProcedure.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceProcedure.Location = New System.Drawing.Point(9, 28)
		Me.lblMaintenanceProcedure.Name = "lblMaintenanceProcedure"
		Me.lblMaintenanceProcedure.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceProcedure.Size = New System.Drawing.Size(138, 18)
		Me.lblMaintenanceProcedure.TabIndex = 4
		Me.lblMaintenanceProcedure.Text = "Maintenance Procedure           "
		'
		'txtMaintenanceProcedure
		'
		Me.txtMaintenanceProcedure.AutoSize = False
		Me.txtMaintenanceProcedure.MaxLength = 255
		Me.txtMaintenanceProcedure.Multiline = True
		Me.txtMaintenanceProcedure.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.TableLayoutPanel1.SetColumnSpan(Me.txtMaintenanceProcedure, 2)
		Me.txtMaintenanceProcedure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaintenanceProcedure.Location = New System.Drawing.Point(150, 28)
		Me.txtMaintenanceProcedure.Name = "txtMaintenanceProcedure"
		Me.txtMaintenanceProcedure.OnFocusSelectAll = True
		Me.txtMaintenanceProcedure.Size = New System.Drawing.Size(634, 114)
		Me.txtMaintenanceProcedure.TabIndex = 6
		'
		'lblMaintenanceOperatingCost
		'
		Me.lblMaintenanceOperatingCost.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceOperatingCost.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceOperatingCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceOperatingCost.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceOperatingCost.Location = New System.Drawing.Point(9, 156)
		Me.lblMaintenanceOperatingCost.Name = "lblMaintenanceOperatingCost"
		Me.lblMaintenanceOperatingCost.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceOperatingCost.Size = New System.Drawing.Size(138, 19)
		Me.lblMaintenanceOperatingCost.TabIndex = 5
		Me.lblMaintenanceOperatingCost.Text = "Operating Cost Per Hour            "
		Me.lblMaintenanceOperatingCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtMaintenanceOperatingCost
		'
		Me.txtMaintenanceOperatingCost.AutoSize = False
		Me.txtMaintenanceOperatingCost.MaxLength = 255
		Me.txtMaintenanceOperatingCost.Multiline = True
		Me.txtMaintenanceOperatingCost.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMaintenanceOperatingCost.DataType = Landevel.UI.xptextbox.TextBoxDataType.Numeric
		Me.txtMaintenanceOperatingCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaintenanceOperatingCost.Location = New System.Drawing.Point(150, 148)
		Me.txtMaintenanceOperatingCost.Name = "txtMaintenanceOperatingCost"
		Me.txtMaintenanceOperatingCost.OnFocusSelectAll = True
		Me.txtMaintenanceOperatingCost.Size = New System.Drawing.Size(255, 21)
		Me.txtMaintenanceOperatingCost.TabIndex = 8
		'
		'cboMaintenanceOpertingCostPer
		'
		Me.cboMaintenanceOpertingCostPer.DataSource = Nothing
		Me.cboMaintenanceOpertingCostPer.DisplayMember = Nothing
		Me.cboMaintenanceOpertingCostPer.FormatString = ""
		Me.cboMaintenanceOpertingCostPer.Indent = 0
		Me.cboMaintenanceOpertingCostPer.Location = New System.Drawing.Point(411, 148)
		Me.cboMaintenanceOpertingCostPer.Name = "cboMaintenanceOpertingCostPer"
		Me.cboMaintenanceOpertingCostPer.SelectedIndex = -1
		Me.cboMaintenanceOpertingCostPer.SelectedItem = Nothing
		Me.cboMaintenanceOpertingCostPer.SelectedText = ""
		Me.cboMaintenanceOpertingCostPer.Size = New System.Drawing.Size(242, 21)
		Me.cboMaintenanceOpertingCostPer.TabIndex = 9
		'
		'lblMaintenanceOperatingCostEffectiveDate
		'
		Me.lblMaintenanceOperatingCostEffectiveDate.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceOperatingCostEffectiveDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceOperatingCostEffectiveDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceOperatingCostEffectiveDate.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceOperatingCostEffectiveDate.Location = New System.Drawing.Point(9, 186)
		Me.lblMaintenanceOperatingCostEffectiveDate.Name = "lblMaintenanceOperatingCostEffectiveDate"
		Me.lblMaintenanceOperatingCostEffectiveDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceOperatingCostEffectiveDate.Size = New System.Drawing.Size(138, 33)
		Me.lblMaintenanceOperatingCostEffectiveDate.TabIndex = 8
		Me.lblMaintenanceOperatingCostEffectiveDate.Text = "Operating Cost Effective Date"
		Me.lblMaintenanceOperatingCostEffectiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'dtMaintenanceOperatingCostEffectiveDate
		'
		Me.dtMaintenanceOperatingCostEffectiveDate.Location = New System.Drawing.Point(150, 187)
		Me.dtMaintenanceOperatingCostEffectiveDate.Name = "dtMaintenanceOperatingCostEffectiveDate"
		Me.dtMaintenanceOperatingCostEffectiveDate.NullValue = New Date(CType(0, Long))
		Me.dtMaintenanceOperatingCostEffectiveDate.Size = New System.Drawing.Size(118, 20)
		Me.dtMaintenanceOperatingCostEffectiveDate.TabIndex = 10
		Me.dtMaintenanceOperatingCostEffectiveDate.Value = New Date(CType(0, Long))
		Me.dtMaintenanceOperatingCostEffectiveDate.ValueDefault = "01-JAN-40"
		'
		'lblMaintenancePieceCost
		'
		Me.lblMaintenancePieceCost.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenancePieceCost.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenancePieceCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenancePieceCost.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenancePieceCost.Location = New System.Drawing.Point(9, 226)
		Me.lblMaintenancePieceCost.Name = "lblMaintenancePieceCost"
		Me.lblMaintenancePieceCost.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenancePieceCost.Size = New System.Drawing.Size(138, 23)
		Me.lblMaintenancePieceCost.TabIndex = 7
		Me.lblMaintenancePieceCost.Text = "Piece Cost Per Hour             "
		'
		'txtMaintenancePieceCost
		'
		Me.txtMaintenancePieceCost.AutoSize = False
		Me.txtMaintenancePieceCost.MaxLength = 255
		Me.txtMaintenancePieceCost.Multiline = True
		Me.txtMaintenancePieceCost.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMaintenancePieceCost.DataType = Landevel.UI.xptextbox.TextBoxDataType.Numeric
		Me.txtMaintenancePieceCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaintenancePieceCost.Location = New System.Drawing.Point(150, 227)
		Me.txtMaintenancePieceCost.Name = "txtMaintenancePieceCost"
		Me.txtMaintenancePieceCost.OnFocusSelectAll = True
		Me.txtMaintenancePieceCost.Size = New System.Drawing.Size(255, 21)
		Me.txtMaintenancePieceCost.TabIndex = 11
		'
		'lblMaintenancePieceCostEffectiveDate
		'
		Me.lblMaintenancePieceCostEffectiveDate.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenancePieceCostEffectiveDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenancePieceCostEffectiveDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenancePieceCostEffectiveDate.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenancePieceCostEffectiveDate.Location = New System.Drawing.Point(9, 248)
		Me.lblMaintenancePieceCostEffectiveDate.Name = "lblMaintenancePieceCostEffectiveDate"
		Me.lblMaintenancePieceCostEffectiveDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenancePieceCostEffectiveDate.Size = New System.Drawing.Size(138, 39)
		Me.lblMaintenancePieceCostEffectiveDate.TabIndex = 10
		Me.lblMaintenancePieceCostEffectiveDate.Text = "Piece Cost Effective Date"
		Me.lblMaintenancePieceCostEffectiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'dtMaintenancePieceCostEffectiveDate
		'
		Me.dtMaintenancePieceCostEffectiveDate.Location = New System.Drawing.Point(150, 267)
		Me.dtMaintenancePieceCostEffectiveDate.Name = "dtMaintenancePieceCostEffectiveDate"
		Me.dtMaintenancePieceCostEffectiveDate.NullValue = New Date(CType(0, Long))
		Me.dtMaintenancePieceCostEffectiveDate.Size = New System.Drawing.Size(118, 20)
		Me.dtMaintenancePieceCostEffectiveDate.TabIndex = 12
		Me.dtMaintenancePieceCostEffectiveDate.Value = New Date(CType(0, Long))
		Me.dtMaintenancePieceCostEffectiveDate.ValueDefault = "01-JAN-40"
		'
		'lblMaintenanceFixedOverhead
		'
		Me.lblMaintenanceFixedOverhead.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceFixedOverhead.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceFixedOverhead.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceFixedOverhead.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceFixedOverhead.Location = New System.Drawing.Point(9, 288)
		Me.lblMaintenanceFixedOverhead.Name = "lblMaintenanceFixedOverhead"
		Me.lblMaintenanceFixedOverhead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceFixedOverhead.Size = New System.Drawing.Size(138, 19)
		Me.lblMaintenanceFixedOverhead.TabIndex = 9
		Me.lblMaintenanceFixedOverhead.Text = "Fixed Overhead "
		'
		'txtMaintenanceFixedOverheadValue
		'
		Me.txtMaintenanceFixedOverheadValue.AutoSize = False
		Me.txtMaintenanceFixedOverheadValue.MaxLength = 255
		Me.txtMaintenanceFixedOverheadValue.Multiline = True
		Me.txtMaintenanceFixedOverheadValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMaintenanceFixedOverheadValue.DataType = Landevel.UI.xptextbox.TextBoxDataType.Numeric
		Me.txtMaintenanceFixedOverheadValue.Enabled = False
		Me.txtMaintenanceFixedOverheadValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaintenanceFixedOverheadValue.Location = New System.Drawing.Point(181, 40)
		Me.txtMaintenanceFixedOverheadValue.Name = "txtMaintenanceFixedOverheadValue"
		Me.txtMaintenanceFixedOverheadValue.OnFocusSelectAll = True
		Me.txtMaintenanceFixedOverheadValue.Size = New System.Drawing.Size(54, 21)
		Me.txtMaintenanceFixedOverheadValue.TabIndex = 4
		'
		'cboMaintenanceFixedOverheadValuePer
		'
		Me.cboMaintenanceFixedOverheadValuePer.DataSource = Nothing
		Me.cboMaintenanceFixedOverheadValuePer.DisplayMember = Nothing
		Me.cboMaintenanceFixedOverheadValuePer.Enabled = False
		Me.cboMaintenanceFixedOverheadValuePer.FormatString = ""
		Me.cboMaintenanceFixedOverheadValuePer.Indent = 0
		Me.cboMaintenanceFixedOverheadValuePer.Location = New System.Drawing.Point(258, 40)
		Me.cboMaintenanceFixedOverheadValuePer.Name = "cboMaintenanceFixedOverheadValuePer"
		Me.cboMaintenanceFixedOverheadValuePer.SelectedIndex = -1
		Me.cboMaintenanceFixedOverheadValuePer.SelectedItem = Nothing
		Me.cboMaintenanceFixedOverheadValuePer.SelectedText = ""
		Me.cboMaintenanceFixedOverheadValuePer.Size = New System.Drawing.Size(242, 21)
		Me.cboMaintenanceFixedOverheadValuePer.TabIndex = 5
		'
		'lblMaintenanceFixedOverheadEffectiveDate
		'
		Me.lblMaintenanceFixedOverheadEffectiveDate.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceFixedOverheadEffectiveDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceFixedOverheadEffectiveDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceFixedOverheadEffectiveDate.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceFixedOverheadEffectiveDate.Location = New System.Drawing.Point(9, 309)
		Me.lblMaintenanceFixedOverheadEffectiveDate.Name = "lblMaintenanceFixedOverheadEffectiveDate"
		Me.lblMaintenanceFixedOverheadEffectiveDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceFixedOverheadEffectiveDate.Size = New System.Drawing.Size(138, 36)
		Me.lblMaintenanceFixedOverheadEffectiveDate.TabIndex = 12
		Me.lblMaintenanceFixedOverheadEffectiveDate.Text = "Fixed Overhead Effective Date"
		Me.lblMaintenanceFixedOverheadEffectiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'dtMaintenanceFixedOverheadEffectiveDate
		'
		Me.dtMaintenanceFixedOverheadEffectiveDate.Location = New System.Drawing.Point(150, 347)
		Me.dtMaintenanceFixedOverheadEffectiveDate.Name = "dtMaintenanceFixedOverheadEffectiveDate"
		Me.dtMaintenanceFixedOverheadEffectiveDate.NullValue = New Date(CType(0, Long))
		Me.dtMaintenanceFixedOverheadEffectiveDate.Size = New System.Drawing.Size(118, 20)
		Me.dtMaintenanceFixedOverheadEffectiveDate.TabIndex = 14
		Me.dtMaintenanceFixedOverheadEffectiveDate.Value = New Date(CType(0, Long))
		Me.dtMaintenanceFixedOverheadEffectiveDate.ValueDefault = "01-JAN-40"
		'
		'pnlMaintenanceFixedOverhead
		'
		Me.TableLayoutPanel1.SetColumnSpan(Me.pnlMaintenanceFixedOverhead, 2)
		Me.pnlMaintenanceFixedOverhead.Controls.Add(Me.rdoMaintenanceFixedOverheadPercentage)
		Me.pnlMaintenanceFixedOverhead.Controls.Add(Me.rdoMaintenanceFixedOverheadAmount)
		Me.pnlMaintenanceFixedOverhead.Controls.Add(Me.lblMaintenanceFixedOverheadValue)
		Me.pnlMaintenanceFixedOverhead.Location = New System.Drawing.Point(150, 283)
		Me.pnlMaintenanceFixedOverhead.Name = "pnlMaintenanceFixedOverhead"
		Me.pnlMaintenanceFixedOverhead.Size = New System.Drawing.Size(411, 61)
		Me.pnlMaintenanceFixedOverhead.TabIndex = 914
		'
		'rdoMaintenanceFixedOverheadPercentage
		'
		Me.rdoMaintenanceFixedOverheadPercentage.BackColor = System.Drawing.Color.Transparent
		Me.rdoMaintenanceFixedOverheadPercentage.Location = New System.Drawing.Point(3, 5)
		Me.rdoMaintenanceFixedOverheadPercentage.Name = "rdoMaintenanceFixedOverheadPercentage"
		Me.rdoMaintenanceFixedOverheadPercentage.Nullable = True
		Me.rdoMaintenanceFixedOverheadPercentage.RuntimeImage = Nothing
		Me.rdoMaintenanceFixedOverheadPercentage.Size = New System.Drawing.Size(408, 18)
		Me.rdoMaintenanceFixedOverheadPercentage.TabIndex = 2
		Me.rdoMaintenanceFixedOverheadPercentage.Text = "Percentage of Operating Cost            "
		Me.rdoMaintenanceFixedOverheadPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.rdoMaintenanceFixedOverheadPercentage.Value = False
		Me.rdoMaintenanceFixedOverheadPercentage.ValueDefault = System.Windows.Forms.CheckState.Unchecked
		'
		'rdoMaintenanceFixedOverheadAmount
		'
		Me.rdoMaintenanceFixedOverheadAmount.BackColor = System.Drawing.Color.Transparent
		Me.rdoMaintenanceFixedOverheadAmount.Location = New System.Drawing.Point(3, 40)
		Me.rdoMaintenanceFixedOverheadAmount.Name = "rdoMaintenanceFixedOverheadAmount"
		Me.rdoMaintenanceFixedOverheadAmount.Nullable = True
		Me.rdoMaintenanceFixedOverheadAmount.RuntimeImage = Nothing
		Me.rdoMaintenanceFixedOverheadAmount.Size = New System.Drawing.Size(172, 18)
		Me.rdoMaintenanceFixedOverheadAmount.TabIndex = 3
		Me.rdoMaintenanceFixedOverheadAmount.Text = "Amount                "
		Me.rdoMaintenanceFixedOverheadAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.rdoMaintenanceFixedOverheadAmount.Value = False
		Me.rdoMaintenanceFixedOverheadAmount.ValueDefault = System.Windows.Forms.CheckState.Unchecked
		'
		'lblMaintenanceFixedOverheadValue
		'
		Me.lblMaintenanceFixedOverheadValue.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceFixedOverheadValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceFixedOverheadValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceFixedOverheadValue.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceFixedOverheadValue.Location = New System.Drawing.Point(3, 41)
		Me.lblMaintenanceFixedOverheadValue.Name = "lblMaintenanceFixedOverheadValue"
		Me.lblMaintenanceFixedOverheadValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceFixedOverheadValue.Size = New System.Drawing.Size(172, 18)
		Me.lblMaintenanceFixedOverheadValue.TabIndex = 4
		Me.lblMaintenanceFixedOverheadValue.Text = "    Value  "
		Me.lblMaintenanceFixedOverheadValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblMaintenanceVariableOverhead
		'
		Me.lblMaintenanceVariableOverhead.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceVariableOverhead.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceVariableOverhead.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceVariableOverhead.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceVariableOverhead.Location = New System.Drawing.Point(9, 354)
		Me.lblMaintenanceVariableOverhead.Name = "lblMaintenanceVariableOverhead"
		Me.lblMaintenanceVariableOverhead.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceVariableOverhead.Size = New System.Drawing.Size(138, 19)
		Me.lblMaintenanceVariableOverhead.TabIndex = 14
		Me.lblMaintenanceVariableOverhead.Text = "Variable Overhead "
		'
		'pnlMaintenanceVariableOverhead
		'
		Me.TableLayoutPanel1.SetColumnSpan(Me.pnlMaintenanceVariableOverhead, 2)
		Me.pnlMaintenanceVariableOverhead.Controls.Add(Me.rdoMaintenanceVariableOverheadPercentage)
		Me.pnlMaintenanceVariableOverhead.Controls.Add(Me.rdoMaintenanceVariableOverheadAmount)
		Me.pnlMaintenanceVariableOverhead.Controls.Add(Me.lblMaintenanceVariableOverheadValue)
		Me.pnlMaintenanceVariableOverhead.Location = New System.Drawing.Point(150, 354)
		Me.pnlMaintenanceVariableOverhead.Name = "pnlMaintenanceVariableOverhead"
		Me.pnlMaintenanceVariableOverhead.Size = New System.Drawing.Size(411, 61)
		Me.pnlMaintenanceVariableOverhead.TabIndex = 915
		'
		'rdoMaintenanceVariableOverheadPercentage
		'
		Me.rdoMaintenanceVariableOverheadPercentage.BackColor = System.Drawing.Color.Transparent
		Me.rdoMaintenanceVariableOverheadPercentage.Location = New System.Drawing.Point(3, 5)
		Me.rdoMaintenanceVariableOverheadPercentage.Name = "rdoMaintenanceVariableOverheadPercentage"
		Me.rdoMaintenanceVariableOverheadPercentage.Nullable = True
		Me.rdoMaintenanceVariableOverheadPercentage.RuntimeImage = Nothing
		Me.rdoMaintenanceVariableOverheadPercentage.Size = New System.Drawing.Size(408, 18)
		Me.rdoMaintenanceVariableOverheadPercentage.TabIndex = 2
		Me.rdoMaintenanceVariableOverheadPercentage.Text = "Percentage of Operating Cost            "
		Me.rdoMaintenanceVariableOverheadPercentage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.rdoMaintenanceVariableOverheadPercentage.Value = False
		Me.rdoMaintenanceVariableOverheadPercentage.ValueDefault = System.Windows.Forms.CheckState.Unchecked
		'
		'rdoMaintenanceVariableOverheadAmount
		'
		Me.rdoMaintenanceVariableOverheadAmount.BackColor = System.Drawing.Color.Transparent
		Me.rdoMaintenanceVariableOverheadAmount.Location = New System.Drawing.Point(3, 40)
		Me.rdoMaintenanceVariableOverheadAmount.Name = "rdoMaintenanceVariableOverheadAmount"
		Me.rdoMaintenanceVariableOverheadAmount.Nullable = True
		Me.rdoMaintenanceVariableOverheadAmount.RuntimeImage = Nothing
		Me.rdoMaintenanceVariableOverheadAmount.Size = New System.Drawing.Size(172, 18)
		Me.rdoMaintenanceVariableOverheadAmount.TabIndex = 3
		Me.rdoMaintenanceVariableOverheadAmount.Text = "Amount                "
		Me.rdoMaintenanceVariableOverheadAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.rdoMaintenanceVariableOverheadAmount.Value = False
		Me.rdoMaintenanceVariableOverheadAmount.ValueDefault = System.Windows.Forms.CheckState.Unchecked
		'
		'lblMaintenanceVariableOverheadValue
		'
		Me.lblMaintenanceVariableOverheadValue.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceVariableOverheadValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceVariableOverheadValue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceVariableOverheadValue.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceVariableOverheadValue.Location = New System.Drawing.Point(3, 41)
		Me.lblMaintenanceVariableOverheadValue.Name = "lblMaintenanceVariableOverheadValue"
		Me.lblMaintenanceVariableOverheadValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceVariableOverheadValue.Size = New System.Drawing.Size(172, 18)
		Me.lblMaintenanceVariableOverheadValue.TabIndex = 4
		Me.lblMaintenanceVariableOverheadValue.Text = "    Value  "
		Me.lblMaintenanceVariableOverheadValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtMaintenanceVariableOverheadValue
		'
		Me.txtMaintenanceVariableOverheadValue.AutoSize = False
		Me.txtMaintenanceVariableOverheadValue.MaxLength = 255
		Me.txtMaintenanceVariableOverheadValue.Multiline = True
		Me.txtMaintenanceVariableOverheadValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMaintenanceVariableOverheadValue.DataType = Landevel.UI.xptextbox.TextBoxDataType.Numeric
		Me.txtMaintenanceVariableOverheadValue.Enabled = False
		Me.txtMaintenanceVariableOverheadValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtMaintenanceVariableOverheadValue.Location = New System.Drawing.Point(181, 235)
		Me.txtMaintenanceVariableOverheadValue.Name = "txtMaintenanceVariableOverheadValue"
		Me.txtMaintenanceVariableOverheadValue.OnFocusSelectAll = True
		Me.txtMaintenanceVariableOverheadValue.Size = New System.Drawing.Size(54, 21)
		Me.txtMaintenanceVariableOverheadValue.TabIndex = 4
		'
		'cboMaintenanceVariableOverheadValuePer
		'
		Me.cboMaintenanceVariableOverheadValuePer.DataSource = Nothing
		Me.cboMaintenanceVariableOverheadValuePer.DisplayMember = Nothing
		Me.cboMaintenanceVariableOverheadValuePer.Enabled = False
		Me.cboMaintenanceVariableOverheadValuePer.FormatString = ""
		Me.cboMaintenanceVariableOverheadValuePer.Indent = 0
		Me.cboMaintenanceVariableOverheadValuePer.Location = New System.Drawing.Point(258, 235)
		Me.cboMaintenanceVariableOverheadValuePer.Name = "cboMaintenanceVariableOverheadValuePer"
		Me.cboMaintenanceVariableOverheadValuePer.SelectedIndex = -1
		Me.cboMaintenanceVariableOverheadValuePer.SelectedItem = Nothing
		Me.cboMaintenanceVariableOverheadValuePer.SelectedText = ""
		Me.cboMaintenanceVariableOverheadValuePer.Size = New System.Drawing.Size(242, 21)
		Me.cboMaintenanceVariableOverheadValuePer.TabIndex = 5
		'
		'lblMaintenanceVariableOverheadEffectiveDate
		'
		Me.lblMaintenanceVariableOverheadEffectiveDate.BackColor = System.Drawing.Color.Transparent
		Me.lblMaintenanceVariableOverheadEffectiveDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMaintenanceVariableOverheadEffectiveDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaintenanceVariableOverheadEffectiveDate.ForeColor = System.Drawing.Color.Black
		Me.lblMaintenanceVariableOverheadEffectiveDate.Location = New System.Drawing.Point(9, 390)
		Me.lblMaintenanceVariableOverheadEffectiveDate.Name = "lblMaintenanceVariableOverheadEffectiveDate"
		Me.lblMaintenanceVariableOverheadEffectiveDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMaintenanceVariableOverheadEffectiveDate.Size = New System.Drawing.Size(138, 34)
		Me.lblMaintenanceVariableOverheadEffectiveDate.TabIndex = 916
		Me.lblMaintenanceVariableOverheadEffectiveDate.Text = "Variable Overhead Effective Date"
		Me.lblMaintenanceVariableOverheadEffectiveDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'dtMaintenanceVariableOverheadEffectiveDate
		'
		Me.dtMaintenanceVariableOverheadEffectiveDate.Location = New System.Drawing.Point(150, 427)
		Me.dtMaintenanceVariableOverheadEffectiveDate.Name = "dtMaintenanceVariableOverheadEffectiveDate"
		Me.dtMaintenanceVariableOverheadEffectiveDate.NullValue = New Date(CType(0, Long))
		Me.dtMaintenanceVariableOverheadEffectiveDate.Size = New System.Drawing.Size(118, 20)
		Me.dtMaintenanceVariableOverheadEffectiveDate.TabIndex = 18
		Me.dtMaintenanceVariableOverheadEffectiveDate.Value = New Date(CType(0, Long))
		Me.dtMaintenanceVariableOverheadEffectiveDate.ValueDefault = "01-JAN-40"
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
		' Each row: a label, its field and (for a cost) the period it is per.
		Me.TableLayoutPanel1.ColumnCount = 3
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 147.0!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.None
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceProcedure, 0, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.txtMaintenanceProcedure, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceOperatingCost, 0, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.txtMaintenanceOperatingCost, 1, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.cboMaintenanceOpertingCostPer, 2, 1)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceOperatingCostEffectiveDate, 0, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.dtMaintenanceOperatingCostEffectiveDate, 1, 2)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenancePieceCost, 0, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.txtMaintenancePieceCost, 1, 3)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenancePieceCostEffectiveDate, 0, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.dtMaintenancePieceCostEffectiveDate, 1, 4)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceFixedOverhead, 0, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.pnlMaintenanceFixedOverhead, 1, 5)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceFixedOverheadValue, 0, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.txtMaintenanceFixedOverheadValue, 1, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.cboMaintenanceFixedOverheadValuePer, 2, 6)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceFixedOverheadEffectiveDate, 0, 7)
		Me.TableLayoutPanel1.Controls.Add(Me.dtMaintenanceFixedOverheadEffectiveDate, 1, 7)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceVariableOverhead, 0, 8)
		Me.TableLayoutPanel1.Controls.Add(Me.pnlMaintenanceVariableOverhead, 1, 8)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceVariableOverheadValue, 0, 9)
		Me.TableLayoutPanel1.Controls.Add(Me.txtMaintenanceVariableOverheadValue, 1, 9)
		Me.TableLayoutPanel1.Controls.Add(Me.cboMaintenanceVariableOverheadValuePer, 2, 9)
		Me.TableLayoutPanel1.Controls.Add(Me.lblMaintenanceVariableOverheadEffectiveDate, 0, 10)
		Me.TableLayoutPanel1.Controls.Add(Me.dtMaintenanceVariableOverheadEffectiveDate, 1, 10)
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 224)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 11
		Me.TableLayoutPanel1.AutoSize = True
		For iRow As Integer = 1 To 11
			Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
		Next
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(797, 459)
		Me.TableLayoutPanel1.TabIndex = 0
		'
		'frmMachineDefinition
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
		Me.ClientSize = New System.Drawing.Size(803, 679)
		Me.Controls.Add(Me.TableLayoutPanel1)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.lblsubTitlleMaintenance)
		Me.Controls.Add(Me.txtDescription)
		Me.Controls.Add(Me.txtMachineDefinition)
		Me.Controls.Add(Me.lblDescription)
		Me.Controls.Add(Me.lblName)
		Me.Name = "frmMachineDefinition"
		Me.Text = "Machine Definition"
		Me.Panel2.ResumeLayout(False)
		Me.pnlMaintenanceFixedOverhead.ResumeLayout(False)
		Me.pnlMaintenanceVariableOverhead.ResumeLayout(False)
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.TableLayoutPanel1.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region

End Class
