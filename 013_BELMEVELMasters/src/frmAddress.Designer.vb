Partial Class frmAddress
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblCardContactPerson = New System.Windows.Forms.Label()
        Me.lblCardCompnay = New System.Windows.Forms.Label()
        Me.lblCardEMail = New System.Windows.Forms.Label()
        Me.lblCardPhone = New System.Windows.Forms.Label()
        Me.lblCardFax = New System.Windows.Forms.Label()
        Me.lblCardStateAndPinCode = New System.Windows.Forms.Label()
        Me.lblCardAddress = New System.Windows.Forms.Label()
        Me.lblCardCity = New System.Windows.Forms.Label()
        Me.lblCardCountry = New System.Windows.Forms.Label()
        Me.tbpnlLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.txtCountry = New Landevel.UI.XpTextBoxFilter2()
        Me.txtCity = New Landevel.UI.XpTextBoxFilter2()
        Me.txtContactPerson = New Landevel.UI.XpTextBoxFilter2()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.lblAddressName = New System.Windows.Forms.Label()
        Me.txtEMail = New Landevel.UI.XpTextBoxFilter2()
        Me.txtFax = New Landevel.UI.XpTextBoxFilter2()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtBusinessPhone = New Landevel.UI.XpTextBoxFilter2()
        Me.lblState = New System.Windows.Forms.Label()
        Me.cboState = New Landevel.UI.XpComboBox()
        Me.lblBusinessPhone = New System.Windows.Forms.Label()
        Me.lblPinCode = New System.Windows.Forms.Label()
        Me.txtPinCode = New Landevel.UI.XpTextBoxFilter2()
        Me.txtAddressName = New Landevel.UI.XpTextBoxFilter2()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.txtCompanyName = New Landevel.UI.XpTextBoxFilter2()
        Me.meAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.txtJobTitle = New Landevel.UI.XpTextBoxFilter2()
        Me.lblJobTitle = New System.Windows.Forms.Label()
        Me.lblDepatrment = New System.Windows.Forms.Label()
        Me.txtDepartment = New Landevel.UI.XpTextBoxFilter2()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.lblBusinessPhone2 = New System.Windows.Forms.Label()
        Me.txtMobile = New Landevel.UI.XpTextBoxFilter2()
        Me.txtBusinessPhone2 = New Landevel.UI.XpTextBoxFilter2()
        Me.tbpnlRight = New System.Windows.Forms.TableLayoutPanel()
        Me.txtHomePhone = New Landevel.UI.XpTextBoxFilter2()
        Me.lblHomePhone = New System.Windows.Forms.Label()
        Me.lblHomePhone2 = New System.Windows.Forms.Label()
        Me.txtHomePhone2 = New Landevel.UI.XpTextBoxFilter2()
        Me.lblBirthday = New System.Windows.Forms.Label()
        Me.lblAnniversary = New System.Windows.Forms.Label()
        Me.dtAnniversary = New BELMEVEL.UI.Controls.TallyDateBlank2()
        Me.dtBirthday = New BELMEVEL.UI.Controls.TallyDateBlank2()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tbpnlLeft.SuspendLayout()
        CType(Me.meAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpnlRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Location = New System.Drawing.Point(17, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(187, 471)
        Me.Panel1.TabIndex = 17
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Gainsboro
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardContactPerson)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardCompnay)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardEMail)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardPhone)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardFax)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardStateAndPinCode)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardAddress)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardCity)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCardCountry)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(187, 471)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'lblCardContactPerson
        '
        Me.lblCardContactPerson.AutoSize = True
        Me.lblCardContactPerson.Location = New System.Drawing.Point(3, 6)
        Me.lblCardContactPerson.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCardContactPerson.Name = "lblCardContactPerson"
        Me.lblCardContactPerson.Size = New System.Drawing.Size(0, 15)
        Me.lblCardContactPerson.TabIndex = 18
        '
        'lblCardCompnay
        '
        Me.lblCardCompnay.AutoSize = True
        Me.lblCardCompnay.Location = New System.Drawing.Point(3, 21)
        Me.lblCardCompnay.Margin = New System.Windows.Forms.Padding(3, 0, 3, 6)
        Me.lblCardCompnay.Name = "lblCardCompnay"
        Me.lblCardCompnay.Size = New System.Drawing.Size(0, 15)
        Me.lblCardCompnay.TabIndex = 19
        '
        'lblCardEMail
        '
        Me.lblCardEMail.AutoSize = True
        Me.lblCardEMail.Location = New System.Drawing.Point(3, 42)
        Me.lblCardEMail.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCardEMail.Name = "lblCardEMail"
        Me.lblCardEMail.Size = New System.Drawing.Size(0, 15)
        Me.lblCardEMail.TabIndex = 20
        '
        'lblCardPhone
        '
        Me.lblCardPhone.AutoSize = True
        Me.lblCardPhone.Location = New System.Drawing.Point(3, 63)
        Me.lblCardPhone.Margin = New System.Windows.Forms.Padding(3, 0, 3, 6)
        Me.lblCardPhone.Name = "lblCardPhone"
        Me.lblCardPhone.Size = New System.Drawing.Size(0, 15)
        Me.lblCardPhone.TabIndex = 21
        '
        'lblCardFax
        '
        Me.lblCardFax.AutoSize = True
        Me.lblCardFax.Location = New System.Drawing.Point(3, 84)
        Me.lblCardFax.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCardFax.Name = "lblCardFax"
        Me.lblCardFax.Size = New System.Drawing.Size(0, 15)
        Me.lblCardFax.TabIndex = 22
        '
        'lblCardStateAndPinCode
        '
        Me.lblCardStateAndPinCode.AutoSize = True
        Me.lblCardStateAndPinCode.Location = New System.Drawing.Point(3, 105)
        Me.lblCardStateAndPinCode.Margin = New System.Windows.Forms.Padding(3, 0, 3, 6)
        Me.lblCardStateAndPinCode.Name = "lblCardStateAndPinCode"
        Me.lblCardStateAndPinCode.Size = New System.Drawing.Size(0, 15)
        Me.lblCardStateAndPinCode.TabIndex = 25
        '
        'lblCardAddress
        '
        Me.lblCardAddress.AutoSize = True
        Me.lblCardAddress.Location = New System.Drawing.Point(3, 126)
        Me.lblCardAddress.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCardAddress.Name = "lblCardAddress"
        Me.lblCardAddress.Size = New System.Drawing.Size(0, 15)
        Me.lblCardAddress.TabIndex = 23
        '
        'lblCardCity
        '
        Me.lblCardCity.AutoSize = True
        Me.lblCardCity.Location = New System.Drawing.Point(3, 147)
        Me.lblCardCity.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCardCity.Name = "lblCardCity"
        Me.lblCardCity.Size = New System.Drawing.Size(0, 15)
        Me.lblCardCity.TabIndex = 22
        '
        'lblCardCountry
        '
        Me.lblCardCountry.AutoSize = True
        Me.lblCardCountry.Location = New System.Drawing.Point(3, 168)
        Me.lblCardCountry.Margin = New System.Windows.Forms.Padding(3, 6, 3, 0)
        Me.lblCardCountry.Name = "lblCardCountry"
        Me.lblCardCountry.Size = New System.Drawing.Size(0, 15)
        Me.lblCardCountry.TabIndex = 24
        '
        'tbpnlLeft
        '
        Me.tbpnlLeft.BackColor = System.Drawing.Color.PowderBlue
        Me.tbpnlLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbpnlLeft.ColumnCount = 2
        Me.tbpnlLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tbpnlLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.tbpnlLeft.Controls.Add(Me.lblCountry, 0, 16)
        Me.tbpnlLeft.Controls.Add(Me.txtCountry, 1, 16)
        Me.tbpnlLeft.Controls.Add(Me.txtCity, 1, 14)
        Me.tbpnlLeft.Controls.Add(Me.txtContactPerson, 1, 0)
        Me.tbpnlLeft.Controls.Add(Me.lblCompanyName, 0, 1)
        Me.tbpnlLeft.Controls.Add(Me.lblCity, 0, 14)
        Me.tbpnlLeft.Controls.Add(Me.lblAddressName, 0, 22)
        Me.tbpnlLeft.Controls.Add(Me.txtEMail, 1, 6)
        Me.tbpnlLeft.Controls.Add(Me.txtFax, 1, 8)
        Me.tbpnlLeft.Controls.Add(Me.lblEMail, 0, 6)
        Me.tbpnlLeft.Controls.Add(Me.lblAddress, 0, 2)
        Me.tbpnlLeft.Controls.Add(Me.lblFax, 0, 8)
        Me.tbpnlLeft.Controls.Add(Me.txtBusinessPhone, 1, 7)
        Me.tbpnlLeft.Controls.Add(Me.lblState, 0, 12)
        Me.tbpnlLeft.Controls.Add(Me.cboState, 1, 12)
        Me.tbpnlLeft.Controls.Add(Me.lblBusinessPhone, 0, 7)
        Me.tbpnlLeft.Controls.Add(Me.lblPinCode, 0, 13)
        Me.tbpnlLeft.Controls.Add(Me.txtPinCode, 1, 13)
        Me.tbpnlLeft.Controls.Add(Me.txtAddressName, 1, 22)
        Me.tbpnlLeft.Controls.Add(Me.lblContactPerson, 0, 0)
        Me.tbpnlLeft.Controls.Add(Me.txtCompanyName, 1, 1)
        Me.tbpnlLeft.Controls.Add(Me.meAddress, 1, 2)
        Me.tbpnlLeft.Controls.Add(Me.txtJobTitle, 1, 3)
        Me.tbpnlLeft.Controls.Add(Me.lblJobTitle, 0, 3)
        Me.tbpnlLeft.Controls.Add(Me.lblDepatrment, 0, 4)
        Me.tbpnlLeft.Controls.Add(Me.txtDepartment, 1, 4)
        Me.tbpnlLeft.Controls.Add(Me.lblMobile, 0, 5)
        Me.tbpnlLeft.Controls.Add(Me.lblBusinessPhone2, 0, 15)
        Me.tbpnlLeft.Controls.Add(Me.txtMobile, 1, 5)
        Me.tbpnlLeft.Controls.Add(Me.txtBusinessPhone2, 1, 15)
        Me.tbpnlLeft.Location = New System.Drawing.Point(217, 13)
        Me.tbpnlLeft.Name = "tbpnlLeft"
        Me.tbpnlLeft.RowCount = 24
        Me.tbpnlLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbpnlLeft.Size = New System.Drawing.Size(477, 469)
        Me.tbpnlLeft.TabIndex = 19
        '
        'lblCountry
        '
        Me.lblCountry.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Location = New System.Drawing.Point(4, 320)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(43, 14)
        Me.lblCountry.TabIndex = 25
        Me.lblCountry.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCountry.AutoUpperCase = True
        Me.txtCountry.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtCountry.CueText = "Country"
        Me.txtCountry.FocusedColor = System.Drawing.Color.Orange
        Me.txtCountry.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtCountry.Location = New System.Drawing.Point(170, 316)
        Me.txtCountry.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(304, 20)
        Me.txtCountry.TabIndex = 14
        Me.txtCountry.TypingColor = System.Drawing.Color.Black
        '
        'txtCity
        '
        Me.txtCity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCity.AutoUpperCase = True
        Me.txtCity.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtCity.CueText = "City"
        Me.txtCity.FocusedColor = System.Drawing.Color.Orange
        Me.txtCity.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtCity.Location = New System.Drawing.Point(170, 281)
        Me.txtCity.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(304, 20)
        Me.txtCity.TabIndex = 12
        Me.txtCity.TypingColor = System.Drawing.Color.Black
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtContactPerson.AutoUpperCase = True
        Me.txtContactPerson.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtContactPerson.CueText = "Contact Person"
        Me.txtContactPerson.FocusedColor = System.Drawing.Color.Orange
        Me.txtContactPerson.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtContactPerson.Location = New System.Drawing.Point(170, 10)
        Me.txtContactPerson.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(304, 20)
        Me.txtContactPerson.TabIndex = 1
        Me.txtContactPerson.TypingColor = System.Drawing.Color.Black
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(4, 45)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(80, 14)
        Me.lblCompanyName.TabIndex = 18
        Me.lblCompanyName.Text = "Company Name"
        '
        'lblCity
        '
        Me.lblCity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(4, 285)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(24, 14)
        Me.lblCity.TabIndex = 24
        Me.lblCity.Text = "City"
        '
        'lblAddressName
        '
        Me.lblAddressName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddressName.AutoSize = True
        Me.lblAddressName.Location = New System.Drawing.Point(4, 425)
        Me.lblAddressName.Name = "lblAddressName"
        Me.lblAddressName.Size = New System.Drawing.Size(79, 14)
        Me.lblAddressName.TabIndex = 0
        Me.lblAddressName.Text = "Address Name"
        '
        'txtEMail
        '
        Me.txtEMail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEMail.AutoUpperCase = True
        Me.txtEMail.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtEMail.CueText = "EMail"
        Me.txtEMail.FocusedColor = System.Drawing.Color.Orange
        Me.txtEMail.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtEMail.Location = New System.Drawing.Point(170, 176)
        Me.txtEMail.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(304, 20)
        Me.txtEMail.TabIndex = 6
        Me.txtEMail.TypingColor = System.Drawing.Color.Black
        '
        'txtFax
        '
        Me.txtFax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFax.AutoUpperCase = True
        Me.txtFax.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtFax.CueText = "Fax"
        Me.txtFax.FocusedColor = System.Drawing.Color.Orange
        Me.txtFax.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtFax.Location = New System.Drawing.Point(170, 246)
        Me.txtFax.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(304, 20)
        Me.txtFax.TabIndex = 10
        Me.txtFax.TypingColor = System.Drawing.Color.Black
        '
        'lblEMail
        '
        Me.lblEMail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Location = New System.Drawing.Point(4, 180)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(38, 14)
        Me.lblEMail.TabIndex = 19
        Me.lblEMail.Text = "EMail"
        '
        'lblAddress
        '
        Me.lblAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(4, 60)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(44, 14)
        Me.lblAddress.TabIndex = 23
        Me.lblAddress.Text = "Address"
        '
        'lblFax
        '
        Me.lblFax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFax.AutoSize = True
        Me.lblFax.Location = New System.Drawing.Point(4, 250)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(19, 14)
        Me.lblFax.TabIndex = 21
        Me.lblFax.Text = "Fax"
        '
        'txtBusinessPhone
        '
        Me.txtBusinessPhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBusinessPhone.AutoUpperCase = True
        Me.txtBusinessPhone.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtBusinessPhone.CueText = "Business Phone"
        Me.txtBusinessPhone.FocusedColor = System.Drawing.Color.Orange
        Me.txtBusinessPhone.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtBusinessPhone.Location = New System.Drawing.Point(170, 211)
        Me.txtBusinessPhone.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtBusinessPhone.Name = "txtBusinessPhone"
        Me.txtBusinessPhone.Size = New System.Drawing.Size(304, 20)
        Me.txtBusinessPhone.TabIndex = 8
        Me.txtBusinessPhone.TypingColor = System.Drawing.Color.Black
        '
        'lblState
        '
        Me.lblState.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(4, 355)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(31, 14)
        Me.lblState.TabIndex = 15
        Me.lblState.Text = "State"
        '
        'cboState
        '
        Me.cboState.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboState.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.cboState.FocusedColor = System.Drawing.Color.Orange
        Me.cboState.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.cboState.Location = New System.Drawing.Point(170, 351)
        Me.cboState.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(304, 20)
        Me.cboState.TabIndex = 17
        Me.cboState.TypingColor = System.Drawing.Color.Black
        '
        'lblBusinessPhone
        '
        Me.lblBusinessPhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBusinessPhone.AutoSize = True
        Me.lblBusinessPhone.Location = New System.Drawing.Point(4, 215)
        Me.lblBusinessPhone.Name = "lblBusinessPhone"
        Me.lblBusinessPhone.Size = New System.Drawing.Size(84, 14)
        Me.lblBusinessPhone.TabIndex = 22
        Me.lblBusinessPhone.Text = "Business Phone"
        '
        'lblPinCode
        '
        Me.lblPinCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPinCode.AutoSize = True
        Me.lblPinCode.Location = New System.Drawing.Point(4, 390)
        Me.lblPinCode.Name = "lblPinCode"
        Me.lblPinCode.Size = New System.Drawing.Size(46, 14)
        Me.lblPinCode.TabIndex = 16
        Me.lblPinCode.Text = "PinCode"
        '
        'txtPinCode
        '
        Me.txtPinCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPinCode.AutoUpperCase = True
        Me.txtPinCode.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtPinCode.CueText = "PinCode"
        Me.txtPinCode.FocusedColor = System.Drawing.Color.Orange
        Me.txtPinCode.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtPinCode.Location = New System.Drawing.Point(170, 386)
        Me.txtPinCode.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtPinCode.Name = "txtPinCode"
        Me.txtPinCode.Size = New System.Drawing.Size(304, 20)
        Me.txtPinCode.TabIndex = 18
        Me.txtPinCode.TypingColor = System.Drawing.Color.Black
        '
        'txtAddressName
        '
        Me.txtAddressName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtAddressName.AutoUpperCase = True
        Me.txtAddressName.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtAddressName.CueText = "Address Name"
        Me.txtAddressName.FocusedColor = System.Drawing.Color.Orange
        Me.txtAddressName.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtAddressName.Location = New System.Drawing.Point(170, 421)
        Me.txtAddressName.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtAddressName.Name = "txtAddressName"
        Me.txtAddressName.Size = New System.Drawing.Size(304, 20)
        Me.txtAddressName.TabIndex = 20
        Me.txtAddressName.TypingColor = System.Drawing.Color.Black
        '
        'lblContactPerson
        '
        Me.lblContactPerson.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Location = New System.Drawing.Point(4, 15)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(84, 14)
        Me.lblContactPerson.TabIndex = 3
        Me.lblContactPerson.Text = "Contact Person"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCompanyName.AutoUpperCase = True
        Me.txtCompanyName.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtCompanyName.CueText = "Company Name"
        Me.txtCompanyName.FocusedColor = System.Drawing.Color.Orange
        Me.txtCompanyName.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtCompanyName.Location = New System.Drawing.Point(170, 41)
        Me.txtCompanyName.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(304, 20)
        Me.txtCompanyName.TabIndex = 2
        Me.txtCompanyName.TypingColor = System.Drawing.Color.Black
        '
        'meAddress
        '
        Me.meAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.meAddress.Location = New System.Drawing.Point(170, 55)
        Me.meAddress.Name = "meAddress"
        Me.meAddress.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.meAddress.Properties.Appearance.Options.UseForeColor = True
        Me.meAddress.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.meAddress.Properties.Caption = ""
        Me.meAddress.Properties.InvalidValueIconType = DevExpress.XtraEditors.DXErrorProvider.ErrorIconType.None
        Me.meAddress.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.meAddress.Size = New System.Drawing.Size(216, 85)
        Me.meAddress.TabIndex = 3
        '
        'txtJobTitle
        '
        Me.txtJobTitle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtJobTitle.AutoUpperCase = True
        Me.txtJobTitle.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtJobTitle.CueText = "Job Title"
        Me.txtJobTitle.FocusedColor = System.Drawing.Color.Orange
        Me.txtJobTitle.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtJobTitle.Location = New System.Drawing.Point(170, 146)
        Me.txtJobTitle.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtJobTitle.Name = "txtJobTitle"
        Me.txtJobTitle.Size = New System.Drawing.Size(304, 20)
        Me.txtJobTitle.TabIndex = 4
        Me.txtJobTitle.TypingColor = System.Drawing.Color.Black
        '
        'lblJobTitle
        '
        Me.lblJobTitle.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblJobTitle.AutoSize = True
        Me.lblJobTitle.Location = New System.Drawing.Point(4, 150)
        Me.lblJobTitle.Name = "lblJobTitle"
        Me.lblJobTitle.Size = New System.Drawing.Size(47, 14)
        Me.lblJobTitle.TabIndex = 23
        Me.lblJobTitle.Text = "JobTitle"
        '
        'lblDepatrment
        '
        Me.lblDepatrment.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDepatrment.AutoSize = True
        Me.lblDepatrment.Location = New System.Drawing.Point(4, 185)
        Me.lblDepatrment.Name = "lblDepatrment"
        Me.lblDepatrment.Size = New System.Drawing.Size(63, 14)
        Me.lblDepatrment.TabIndex = 24
        Me.lblDepatrment.Text = "Department"
        '
        'txtDepartment
        '
        Me.txtDepartment.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtDepartment.AutoUpperCase = True
        Me.txtDepartment.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtDepartment.CueText = "Department"
        Me.txtDepartment.FocusedColor = System.Drawing.Color.Orange
        Me.txtDepartment.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtDepartment.Location = New System.Drawing.Point(170, 181)
        Me.txtDepartment.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Size = New System.Drawing.Size(304, 20)
        Me.txtDepartment.TabIndex = 5
        Me.txtDepartment.TypingColor = System.Drawing.Color.Black
        '
        'lblMobile
        '
        Me.lblMobile.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Location = New System.Drawing.Point(4, 215)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(36, 14)
        Me.lblMobile.TabIndex = 26
        Me.lblMobile.Text = "Mobile"
        '
        'lblBusinessPhone2
        '
        Me.lblBusinessPhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBusinessPhone2.AutoSize = True
        Me.lblBusinessPhone2.Location = New System.Drawing.Point(4, 320)
        Me.lblBusinessPhone2.Name = "lblBusinessPhone2"
        Me.lblBusinessPhone2.Size = New System.Drawing.Size(95, 14)
        Me.lblBusinessPhone2.TabIndex = 25
        Me.lblBusinessPhone2.Text = "Business Phone2"
        '
        'txtMobile
        '
        Me.txtMobile.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMobile.AutoUpperCase = True
        Me.txtMobile.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtMobile.CueText = "Mobile"
        Me.txtMobile.FocusedColor = System.Drawing.Color.Orange
        Me.txtMobile.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtMobile.Location = New System.Drawing.Point(170, 211)
        Me.txtMobile.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(304, 20)
        Me.txtMobile.TabIndex = 7
        Me.txtMobile.TypingColor = System.Drawing.Color.Black
        '
        'txtBusinessPhone2
        '
        Me.txtBusinessPhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBusinessPhone2.AutoUpperCase = True
        Me.txtBusinessPhone2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtBusinessPhone2.CueText = "Business Phone2"
        Me.txtBusinessPhone2.FocusedColor = System.Drawing.Color.Orange
        Me.txtBusinessPhone2.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtBusinessPhone2.Location = New System.Drawing.Point(170, 316)
        Me.txtBusinessPhone2.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtBusinessPhone2.Name = "txtBusinessPhone2"
        Me.txtBusinessPhone2.Size = New System.Drawing.Size(304, 20)
        Me.txtBusinessPhone2.TabIndex = 13
        Me.txtBusinessPhone2.TypingColor = System.Drawing.Color.Black
        '
        'tbpnlRight
        '
        Me.tbpnlRight.BackColor = System.Drawing.Color.PowderBlue
        Me.tbpnlRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbpnlRight.ColumnCount = 2
        Me.tbpnlRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.tbpnlRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.tbpnlRight.Controls.Add(Me.txtHomePhone, 1, 0)
        Me.tbpnlRight.Controls.Add(Me.lblHomePhone, 0, 0)
        Me.tbpnlRight.Controls.Add(Me.lblHomePhone2, 0, 1)
        Me.tbpnlRight.Controls.Add(Me.txtHomePhone2, 1, 1)
        Me.tbpnlRight.Controls.Add(Me.lblBirthday, 0, 2)
        Me.tbpnlRight.Controls.Add(Me.lblAnniversary, 0, 3)
        Me.tbpnlRight.Controls.Add(Me.dtAnniversary, 1, 3)
        Me.tbpnlRight.Controls.Add(Me.dtBirthday, 1, 2)
        Me.tbpnlRight.Location = New System.Drawing.Point(702, 14)
        Me.tbpnlRight.Name = "tbpnlRight"
        Me.tbpnlRight.RowCount = 13
        Me.tbpnlRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbpnlRight.Size = New System.Drawing.Size(477, 469)
        Me.tbpnlRight.TabIndex = 21
        '
        'txtHomePhone
        '
        Me.txtHomePhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtHomePhone.AutoUpperCase = True
        Me.txtHomePhone.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtHomePhone.CueText = "Home Phone"
        Me.txtHomePhone.FocusedColor = System.Drawing.Color.Orange
        Me.txtHomePhone.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtHomePhone.Location = New System.Drawing.Point(170, 15)
        Me.txtHomePhone.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.txtHomePhone.Size = New System.Drawing.Size(304, 20)
        Me.txtHomePhone.TabIndex = 1
        Me.txtHomePhone.TypingColor = System.Drawing.Color.Black
        '
        'lblHomePhone
        '
        Me.lblHomePhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHomePhone.AutoSize = True
        Me.lblHomePhone.Location = New System.Drawing.Point(4, 20)
        Me.lblHomePhone.Name = "lblHomePhone"
        Me.lblHomePhone.Size = New System.Drawing.Size(74, 14)
        Me.lblHomePhone.TabIndex = 3
        Me.lblHomePhone.Text = "Home Phone"
        '
        'lblHomePhone2
        '
        Me.lblHomePhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblHomePhone2.AutoSize = True
        Me.lblHomePhone2.Location = New System.Drawing.Point(4, 50)
        Me.lblHomePhone2.Name = "lblHomePhone2"
        Me.lblHomePhone2.Size = New System.Drawing.Size(85, 14)
        Me.lblHomePhone2.TabIndex = 4
        Me.lblHomePhone2.Text = "Home Phone2"
        '
        'txtHomePhone2
        '
        Me.txtHomePhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtHomePhone2.AutoUpperCase = True
        Me.txtHomePhone2.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.txtHomePhone2.CueText = "Home Phone2"
        Me.txtHomePhone2.FocusedColor = System.Drawing.Color.Orange
        Me.txtHomePhone2.Font = New System.Drawing.Font("Verdana", 7.5!)
        Me.txtHomePhone2.Location = New System.Drawing.Point(170, 45)
        Me.txtHomePhone2.LostFocusColor = System.Drawing.SystemColors.ActiveBorder
        Me.txtHomePhone2.Name = "txtHomePhone2"
        Me.txtHomePhone2.Size = New System.Drawing.Size(304, 20)
        Me.txtHomePhone2.TabIndex = 2
        Me.txtHomePhone2.TypingColor = System.Drawing.Color.Black
        '
        'lblBirthday
        '
        Me.lblBirthday.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBirthday.AutoSize = True
        Me.lblBirthday.Location = New System.Drawing.Point(4, 75)
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblBirthday.Size = New System.Drawing.Size(48, 14)
        Me.lblBirthday.TabIndex = 13
        Me.lblBirthday.Text = "Birthday"
        '
        'lblAnniversary
        '
        Me.lblAnniversary.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAnniversary.AutoSize = True
        Me.lblAnniversary.Location = New System.Drawing.Point(4, 120)
        Me.lblAnniversary.Name = "lblAnniversary"
        Me.lblAnniversary.Size = New System.Drawing.Size(61, 14)
        Me.lblAnniversary.TabIndex = 14
        Me.lblAnniversary.Text = "Anniversary"
        '
        'dtAnniversary
        '
        Me.dtAnniversary.CueText = ""
        Me.dtAnniversary.Location = New System.Drawing.Point(170, 115)
        Me.dtAnniversary.Name = "dtAnniversary"
        Me.dtAnniversary.Size = New System.Drawing.Size(181, 63)
        Me.dtAnniversary.TabIndex = 4
        Me.dtAnniversary.Value = New Date(2007, 5, 3, 0, 0, 0, 0)
        '
        'dtBirthday
        '
        Me.dtBirthday.CueText = ""
        Me.dtBirthday.Location = New System.Drawing.Point(170, 70)
        Me.dtBirthday.Name = "dtBirthday"
        Me.dtBirthday.Size = New System.Drawing.Size(181, 41)
        Me.dtBirthday.TabIndex = 3
        Me.dtBirthday.Value = New Date(2007, 5, 3, 0, 0, 0, 0)
        '
        'frmAddress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1187, 490)
        Me.Controls.Add(Me.tbpnlRight)
        Me.Controls.Add(Me.tbpnlLeft)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmAddress"
        Me.State = BELMEVEL.MasterBaseState.Normal
        Me.WindowID = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.tbpnlLeft, 0)
        Me.Controls.SetChildIndex(Me.tbpnlRight, 0)
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.tbpnlLeft.ResumeLayout(False)
        Me.tbpnlLeft.PerformLayout()
        CType(Me.meAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpnlRight.ResumeLayout(False)
        Me.tbpnlRight.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents lblCardContactPerson As System.Windows.Forms.Label
    Private WithEvents lblCardCompnay As System.Windows.Forms.Label
    Private WithEvents lblCardEMail As System.Windows.Forms.Label
    Private WithEvents lblCardPhone As System.Windows.Forms.Label
    Private WithEvents lblCardFax As System.Windows.Forms.Label
    Private WithEvents lblCardStateAndPinCode As System.Windows.Forms.Label
    Private WithEvents lblCardAddress As System.Windows.Forms.Label
    Private WithEvents lblCardCity As System.Windows.Forms.Label
    Private WithEvents lblCardCountry As System.Windows.Forms.Label
    Friend WithEvents tbpnlLeft As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblCountry As System.Windows.Forms.Label
    Private WithEvents txtCountry As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtCity As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtContactPerson As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblCompanyName As System.Windows.Forms.Label
    Private WithEvents lblCity As System.Windows.Forms.Label
    Private WithEvents lblAddressName As System.Windows.Forms.Label
    Private WithEvents txtEMail As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtFax As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblEMail As System.Windows.Forms.Label
    Private WithEvents lblAddress As System.Windows.Forms.Label
    Private WithEvents lblFax As System.Windows.Forms.Label
    Private WithEvents txtBusinessPhone As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents cboState As Landevel.UI.XpComboBox
    Private WithEvents lblBusinessPhone As System.Windows.Forms.Label
    Friend WithEvents lblPinCode As System.Windows.Forms.Label
    Friend WithEvents txtPinCode As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtAddressName As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblContactPerson As System.Windows.Forms.Label
    Private WithEvents txtCompanyName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents meAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtJobTitle As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblJobTitle As System.Windows.Forms.Label
    Private WithEvents lblDepatrment As System.Windows.Forms.Label
    Friend WithEvents txtDepartment As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblMobile As System.Windows.Forms.Label
    Private WithEvents lblBusinessPhone2 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents txtBusinessPhone2 As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents tbpnlRight As System.Windows.Forms.TableLayoutPanel
    Private WithEvents txtHomePhone As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblHomePhone As System.Windows.Forms.Label
    Private WithEvents lblHomePhone2 As System.Windows.Forms.Label
    Private WithEvents txtHomePhone2 As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblBirthday As System.Windows.Forms.Label
    Private WithEvents lblAnniversary As System.Windows.Forms.Label
    Private WithEvents dtAnniversary As BELMEVEL.UI.Controls.TallyDateBlank2
    Private WithEvents dtBirthday As BELMEVEL.UI.Controls.TallyDateBlank2

End Class
