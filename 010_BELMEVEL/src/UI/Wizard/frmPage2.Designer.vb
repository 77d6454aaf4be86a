Namespace UI.Wizard
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPage2
    Inherits BELMEVEL.UI.Wizard.BaseSAPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPage2))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblCSTNo = New System.Windows.Forms.Label
        Me.Label11 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.lblLabel2 = New DevExpress.XtraEditors.LabelControl
        Me.txtCompanyName = New Landevel.UI.XpTextBox2
        Me.txtCity = New Landevel.UI.XpTextBox2
        Me.txtTelephone = New Landevel.UI.XpTextBox2
        Me.txtFax = New Landevel.UI.XpTextBox2
        Me.txtEmail = New Landevel.UI.XpTextBox2
        Me.txtITNo = New Landevel.UI.XpTextBox2
        Me.txtCSTNo = New Landevel.UI.XpTextBox2
        Me.txtLSTNo = New Landevel.UI.XpTextBox2
        Me.txtPincode = New Landevel.UI.XpTextBox2
        Me.lblPincode = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblSTNumber = New System.Windows.Forms.Label
        Me.chkUseIndianVAT = New Landevel.UI.XpCheckBox2
        Me.AutoLabel3 = New System.Windows.Forms.Label
        Me.AutoLabel4 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtVATTINComposition = New Landevel.UI.XpTextBox2
        Me.lblVATTINComposition = New System.Windows.Forms.Label
        Me.txtMailingAddress2 = New DevExpress.XtraEditors.MemoEdit
        Me.dtApplicableFrom = New DevExpress.XtraEditors.DateEdit
        Me.cboStateCode = New DevExpress.XtraEditors.LookUpEdit
        Me.cboCountry = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtVATTinNo = New Landevel.UI.XpTextBox2
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.txtMailingAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtApplicableFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStateCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(249, 464)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Label1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(0, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 13)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "*Mailing A&ddress 2:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "*Company Name:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(190, 204)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 17)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Fa&x#:"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(190, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "*Ci&ty:"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(190, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "*Country:"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(190, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "&Email Address:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(190, 258)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "In&come Tax"
        '
        'lblCSTNo
        '
        Me.lblCSTNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCSTNo.AutoSize = True
        Me.lblCSTNo.BackColor = System.Drawing.Color.Transparent
        Me.lblCSTNo.Location = New System.Drawing.Point(190, 285)
        Me.lblCSTNo.Name = "lblCSTNo"
        Me.lblCSTNo.Size = New System.Drawing.Size(47, 13)
        Me.lblCSTNo.TabIndex = 50
        Me.lblCSTNo.Text = "&CST No:"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(0, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(190, 13)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "*L&ine 1:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblLabel2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'lblLabel2
        '
        resources.ApplyResources(Me.lblLabel2, "lblLabel2")
        Me.lblLabel2.Appearance.Options.UseTextOptions = True
        Me.lblLabel2.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.EllipsisCharacter
        Me.lblLabel2.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblLabel2.AutoEllipsis = True
        Me.lblLabel2.Name = "lblLabel2"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtCompanyName.Context = Nothing
        Me.txtCompanyName.CurrentValue = Nothing
        Me.txtCompanyName.DefaultValue = Nothing
        Me.txtCompanyName.Location = New System.Drawing.Point(0, 16)
        Me.txtCompanyName.Mask = Nothing
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.NullableValue = CType(3, SByte)
        Me.txtCompanyName.NullTextColor = System.Drawing.Color.LightGray
        Me.txtCompanyName.NumericValue1 = CType(0, Double)
        Me.txtCompanyName.NumericValue2 = CType(0, Double)
        Me.txtCompanyName.NumericValue3 = CType(0, Double)
        Me.txtCompanyName.PromptCharacter = ".."
        Me.txtCompanyName.SelectionStart = 0
        Me.txtCompanyName.Size = New System.Drawing.Size(190, 19)
        Me.txtCompanyName.TabIndex = 1
        Me.txtCompanyName.TextValue1 = Nothing
        Me.txtCompanyName.TextValue2 = Nothing
        Me.txtCompanyName.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtCompanyName.ValueType = Nothing
        Me.txtCompanyName.WatermarkColor = System.Drawing.Color.Gray
        Me.txtCompanyName.WatermarkText = ""
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtCity.Context = Nothing
        Me.txtCity.CurrentValue = Nothing
        Me.txtCity.DefaultValue = Nothing
        Me.txtCity.Location = New System.Drawing.Point(274, 174)
        Me.txtCity.Mask = Nothing
        Me.txtCity.Name = "txtCity"
        Me.txtCity.NullableValue = CType(3, SByte)
        Me.txtCity.NullTextColor = System.Drawing.Color.LightGray
        Me.txtCity.NumericValue1 = CType(0, Double)
        Me.txtCity.NumericValue2 = CType(0, Double)
        Me.txtCity.NumericValue3 = CType(0, Double)
        Me.txtCity.PromptCharacter = ".."
        Me.txtCity.SelectionStart = 0
        Me.txtCity.Size = New System.Drawing.Size(190, 19)
        Me.txtCity.TabIndex = 7
        Me.txtCity.TextValue1 = Nothing
        Me.txtCity.TextValue2 = Nothing
        Me.txtCity.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtCity.ValueType = Nothing
        Me.txtCity.WatermarkColor = System.Drawing.Color.Gray
        Me.txtCity.WatermarkText = ""
        '
        'txtTelephone
        '
        Me.txtTelephone.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtTelephone.Context = Nothing
        Me.txtTelephone.CurrentValue = Nothing
        Me.txtTelephone.DefaultValue = Nothing
        Me.txtTelephone.Location = New System.Drawing.Point(-84, 228)
        Me.txtTelephone.Mask = Nothing
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.NullableValue = CType(3, SByte)
        Me.txtTelephone.NullTextColor = System.Drawing.Color.LightGray
        Me.txtTelephone.NumericValue1 = CType(0, Double)
        Me.txtTelephone.NumericValue2 = CType(0, Double)
        Me.txtTelephone.NumericValue3 = CType(0, Double)
        Me.txtTelephone.PromptCharacter = ".."
        Me.txtTelephone.SelectionStart = 0
        Me.txtTelephone.Size = New System.Drawing.Size(190, 19)
        Me.txtTelephone.TabIndex = 9
        Me.txtTelephone.TextValue1 = Nothing
        Me.txtTelephone.TextValue2 = Nothing
        Me.txtTelephone.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtTelephone.ValueType = Nothing
        Me.txtTelephone.WatermarkColor = System.Drawing.Color.Gray
        Me.txtTelephone.WatermarkText = ""
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtFax.Context = Nothing
        Me.txtFax.CurrentValue = Nothing
        Me.txtFax.DefaultValue = Nothing
        Me.txtFax.Location = New System.Drawing.Point(274, 201)
        Me.txtFax.Mask = Nothing
        Me.txtFax.Name = "txtFax"
        Me.txtFax.NullableValue = CType(3, SByte)
        Me.txtFax.NullTextColor = System.Drawing.Color.LightGray
        Me.txtFax.NumericValue1 = CType(0, Double)
        Me.txtFax.NumericValue2 = CType(0, Double)
        Me.txtFax.NumericValue3 = CType(0, Double)
        Me.txtFax.PromptCharacter = ".."
        Me.txtFax.SelectionStart = 0
        Me.txtFax.Size = New System.Drawing.Size(190, 19)
        Me.txtFax.TabIndex = 13
        Me.txtFax.TextValue1 = Nothing
        Me.txtFax.TextValue2 = Nothing
        Me.txtFax.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtFax.ValueType = Nothing
        Me.txtFax.WatermarkColor = System.Drawing.Color.Gray
        Me.txtFax.WatermarkText = ""
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtEmail.Context = Nothing
        Me.txtEmail.CurrentValue = Nothing
        Me.txtEmail.DefaultValue = Nothing
        Me.txtEmail.Location = New System.Drawing.Point(274, 228)
        Me.txtEmail.Mask = Nothing
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.NullableValue = CType(3, SByte)
        Me.txtEmail.NullTextColor = System.Drawing.Color.LightGray
        Me.txtEmail.NumericValue1 = CType(0, Double)
        Me.txtEmail.NumericValue2 = CType(0, Double)
        Me.txtEmail.NumericValue3 = CType(0, Double)
        Me.txtEmail.PromptCharacter = ".."
        Me.txtEmail.SelectionStart = 0
        Me.txtEmail.Size = New System.Drawing.Size(190, 19)
        Me.txtEmail.TabIndex = 15
        Me.txtEmail.TextValue1 = Nothing
        Me.txtEmail.TextValue2 = Nothing
        Me.txtEmail.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtEmail.ValueType = Nothing
        Me.txtEmail.WatermarkColor = System.Drawing.Color.Gray
        Me.txtEmail.WatermarkText = ""
        '
        'txtITNo
        '
        Me.txtITNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtITNo.Context = Nothing
        Me.txtITNo.CurrentValue = Nothing
        Me.txtITNo.DefaultValue = Nothing
        Me.txtITNo.Location = New System.Drawing.Point(274, 255)
        Me.txtITNo.Mask = Nothing
        Me.txtITNo.Name = "txtITNo"
        Me.txtITNo.NullableValue = CType(3, SByte)
        Me.txtITNo.NullTextColor = System.Drawing.Color.LightGray
        Me.txtITNo.NumericValue1 = CType(0, Double)
        Me.txtITNo.NumericValue2 = CType(0, Double)
        Me.txtITNo.NumericValue3 = CType(0, Double)
        Me.txtITNo.PromptCharacter = ".."
        Me.txtITNo.SelectionStart = 0
        Me.txtITNo.Size = New System.Drawing.Size(190, 19)
        Me.txtITNo.TabIndex = 17
        Me.txtITNo.TextValue1 = Nothing
        Me.txtITNo.TextValue2 = Nothing
        Me.txtITNo.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtITNo.ValueType = Nothing
        Me.txtITNo.WatermarkColor = System.Drawing.Color.Gray
        Me.txtITNo.WatermarkText = ""
        '
        'txtCSTNo
        '
        Me.txtCSTNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtCSTNo.Context = Nothing
        Me.txtCSTNo.CurrentValue = Nothing
        Me.txtCSTNo.DefaultValue = Nothing
        Me.txtCSTNo.Location = New System.Drawing.Point(274, 282)
        Me.txtCSTNo.Mask = Nothing
        Me.txtCSTNo.Name = "txtCSTNo"
        Me.txtCSTNo.NullableValue = CType(3, SByte)
        Me.txtCSTNo.NullTextColor = System.Drawing.Color.LightGray
        Me.txtCSTNo.NumericValue1 = CType(0, Double)
        Me.txtCSTNo.NumericValue2 = CType(0, Double)
        Me.txtCSTNo.NumericValue3 = CType(0, Double)
        Me.txtCSTNo.PromptCharacter = ".."
        Me.txtCSTNo.SelectionStart = 0
        Me.txtCSTNo.Size = New System.Drawing.Size(190, 19)
        Me.txtCSTNo.TabIndex = 19
        Me.txtCSTNo.TextValue1 = Nothing
        Me.txtCSTNo.TextValue2 = Nothing
        Me.txtCSTNo.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtCSTNo.ValueType = Nothing
        Me.txtCSTNo.WatermarkColor = System.Drawing.Color.Gray
        Me.txtCSTNo.WatermarkText = ""
        '
        'txtLSTNo
        '
        Me.txtLSTNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtLSTNo.Context = Nothing
        Me.txtLSTNo.CurrentValue = Nothing
        Me.txtLSTNo.DefaultValue = Nothing
        Me.txtLSTNo.Location = New System.Drawing.Point(274, 69)
        Me.txtLSTNo.Mask = Nothing
        Me.txtLSTNo.Name = "txtLSTNo"
        Me.txtLSTNo.NullableValue = CType(3, SByte)
        Me.txtLSTNo.NullTextColor = System.Drawing.Color.LightGray
        Me.txtLSTNo.NumericValue1 = CType(0, Double)
        Me.txtLSTNo.NumericValue2 = CType(0, Double)
        Me.txtLSTNo.NumericValue3 = CType(0, Double)
        Me.txtLSTNo.PromptCharacter = ".."
        Me.txtLSTNo.SelectionStart = 0
        Me.txtLSTNo.Size = New System.Drawing.Size(190, 19)
        Me.txtLSTNo.TabIndex = 5
        Me.txtLSTNo.TextValue1 = Nothing
        Me.txtLSTNo.TextValue2 = Nothing
        Me.txtLSTNo.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtLSTNo.ValueType = Nothing
        Me.txtLSTNo.WatermarkColor = System.Drawing.Color.Gray
        Me.txtLSTNo.WatermarkText = ""
        '
        'txtPincode
        '
        Me.txtPincode.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtPincode.Context = Nothing
        Me.txtPincode.CurrentValue = Nothing
        Me.txtPincode.DefaultValue = Nothing
        Me.txtPincode.Location = New System.Drawing.Point(0, 180)
        Me.txtPincode.Mask = Nothing
        Me.txtPincode.Name = "txtPincode"
        Me.txtPincode.NullableValue = CType(3, SByte)
        Me.txtPincode.NullTextColor = System.Drawing.Color.LightGray
        Me.txtPincode.NumericValue1 = CType(0, Double)
        Me.txtPincode.NumericValue2 = CType(0, Double)
        Me.txtPincode.NumericValue3 = CType(0, Double)
        Me.txtPincode.PromptCharacter = ".."
        Me.txtPincode.SelectionStart = 0
        Me.txtPincode.Size = New System.Drawing.Size(190, 19)
        Me.txtPincode.TabIndex = 2
        Me.txtPincode.TextValue1 = Nothing
        Me.txtPincode.TextValue2 = Nothing
        Me.txtPincode.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtPincode.ValueType = Nothing
        Me.txtPincode.WatermarkColor = System.Drawing.Color.Gray
        Me.txtPincode.WatermarkText = ""
        '
        'lblPincode
        '
        Me.lblPincode.AutoSize = True
        Me.lblPincode.BackColor = System.Drawing.Color.Transparent
        Me.lblPincode.Location = New System.Drawing.Point(0, 164)
        Me.lblPincode.Name = "lblPincode"
        Me.lblPincode.Size = New System.Drawing.Size(61, 13)
        Me.lblPincode.TabIndex = 11
        Me.lblPincode.Text = "*&Pincode:"
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.BackColor = System.Drawing.Color.Transparent
        Me.lblState.Location = New System.Drawing.Point(190, 98)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(33, 13)
        Me.lblState.TabIndex = 13
        Me.lblState.Text = "&Code:"
        '
        'lblSTNumber
        '
        Me.lblSTNumber.AutoSize = True
        Me.lblSTNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblSTNumber.Location = New System.Drawing.Point(190, 312)
        Me.lblSTNumber.Name = "lblSTNumber"
        Me.lblSTNumber.Size = New System.Drawing.Size(12, 13)
        Me.lblSTNumber.TabIndex = 56
        Me.lblSTNumber.Text = "&VAT TIN:"
        '
        'chkUseIndianVAT
        '
        Me.chkUseIndianVAT.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkUseIndianVAT.Appearance.Options.UseBackColor = True
        Me.chkUseIndianVAT.Appearance.Options.UseTextOptions = True
        Me.chkUseIndianVAT.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkUseIndianVAT.CheckValue = CType(1, Byte)
        Me.chkUseIndianVAT.Location = New System.Drawing.Point(0, -2)
        Me.chkUseIndianVAT.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkUseIndianVAT.Name = "chkUseIndianVAT"
        Me.chkUseIndianVAT.Properties.Appearance.Options.UseTextOptions = True
        Me.chkUseIndianVAT.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkUseIndianVAT.Size = New System.Drawing.Size(466, 43)
        Me.chkUseIndianVAT.TabIndex = 0
        Me.chkUseIndianVAT.Text = "&Use Indian VAT/CST/Excise/Service Tax/Income Tax"
        '
        'AutoLabel3
        '
        Me.AutoLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AutoLabel3.BackColor = System.Drawing.Color.Transparent
        Me.AutoLabel3.Location = New System.Drawing.Point(190, 68)
        Me.AutoLabel3.Name = "AutoLabel3"
        Me.AutoLabel3.Size = New System.Drawing.Size(70, 23)
        Me.AutoLabel3.TabIndex = 66
        Me.AutoLabel3.Text = "LST#"
        '
        'AutoLabel4
        '
        Me.AutoLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AutoLabel4.BackColor = System.Drawing.Color.Transparent
        Me.AutoLabel4.Location = New System.Drawing.Point(190, 44)
        Me.AutoLabel4.Name = "AutoLabel4"
        Me.AutoLabel4.Size = New System.Drawing.Size(57, 17)
        Me.AutoLabel4.TabIndex = 65
        Me.AutoLabel4.Text = "Excise R&eg. No."
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCompanyName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMailingAddress2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCity, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPincode, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPincode, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cboCountry, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblState, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cboStateCode, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFax, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEmail, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.txtITNo, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCSTNo, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCSTNo, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.AutoLabel3, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.txtLSTNo, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSTNumber, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVATTinNo, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.lblVATTINComposition, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.txtVATTINComposition, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.dtApplicableFrom, 1, 13)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtVATTINComposition
        '
        resources.ApplyResources(Me.txtVATTINComposition, "txtVATTINComposition")
        Me.txtVATTINComposition.Name = "txtVATTINComposition"
        '
        'lblVATTINComposition
        '
        resources.ApplyResources(Me.lblVATTINComposition, "lblVATTINComposition")
        Me.lblVATTINComposition.Name = "lblVATTINComposition"
        '
        'txtMailingAddress2
        '
        resources.ApplyResources(Me.txtMailingAddress2, "txtMailingAddress2")
        Me.txtMailingAddress2.Name = "txtMailingAddress2"
        '
        'dtApplicableFrom
        '
        resources.ApplyResources(Me.dtApplicableFrom, "dtApplicableFrom")
        Me.dtApplicableFrom.Name = "dtApplicableFrom"
        '
        'cboStateCode
        '
        Me.cboStateCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboStateCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.cboStateCode.Location = New System.Drawing.Point(0, 114)
        Me.cboStateCode.Name = "cboStateCode"
        Me.cboStateCode.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.cboStateCode.Properties.Appearance.Options.UseBackColor = True
        Me.cboStateCode.Properties.AppearanceDropDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.cboStateCode.Properties.AppearanceDropDown.Options.UseBackColor = True
        Me.cboStateCode.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.cboStateCode.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cboStateCode.Properties.AutoHeight = False
        resources.ApplyResources(Me.cboStateCode.Properties, "cboStateCode.Properties1")
        Me.cboStateCode.TabIndex = 3
        '
        'cboCountry
        '
        Me.cboCountry.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboCountry.Location = New System.Drawing.Point(274, 120)
        Me.cboCountry.Name = "cboCountry"
        Me.cboCountry.Properties.AutoHeight = False
        resources.ApplyResources(Me.cboCountry.Properties, "cboCountry.Properties1")
        Me.cboCountry.TabIndex = 4
        '
        'txtVATTinNo
        '
        Me.txtVATTinNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.txtVATTinNo.Context = Nothing
        Me.txtVATTinNo.CurrentValue = Nothing
        Me.txtVATTinNo.DefaultValue = Nothing
        Me.txtVATTinNo.Location = New System.Drawing.Point(274, 309)
        Me.txtVATTinNo.Mask = Nothing
        Me.txtVATTinNo.Name = "txtVATTinNo"
        Me.txtVATTinNo.NullableValue = CType(3, SByte)
        Me.txtVATTinNo.NullTextColor = System.Drawing.Color.LightGray
        Me.txtVATTinNo.NumericValue1 = CType(0, Double)
        Me.txtVATTinNo.NumericValue2 = CType(0, Double)
        Me.txtVATTinNo.NumericValue3 = CType(0, Double)
        Me.txtVATTinNo.PromptCharacter = ".."
        Me.txtVATTinNo.SelectionStart = 0
        Me.txtVATTinNo.Size = New System.Drawing.Size(190, 19)
        Me.txtVATTinNo.TabIndex = 21
        Me.txtVATTinNo.TextValue1 = Nothing
        Me.txtVATTinNo.TextValue2 = Nothing
        Me.txtVATTinNo.TimeValue = New Date(2005, 11, 3, 0, 0, 0, 0)
        Me.txtVATTinNo.ValueType = Nothing
        Me.txtVATTinNo.WatermarkColor = System.Drawing.Color.Gray
        Me.txtVATTinNo.WatermarkText = ""
        '
        'frmPage2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImage = Global.BELMEVEL.My.Resources.Resources.bgGradient
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkUseIndianVAT)
        Me.LicenceContext = Global.BELMEVEL.ActivationContext.NotLicensed
        Me.Name = "frmPage2"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.txtMailingAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtApplicableFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStateCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblCSTNo As System.Windows.Forms.Label
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompanyName As Landevel.UI.XpTextBox2
    Friend WithEvents txtCity As Landevel.UI.XpTextBox2
    Friend WithEvents txtTelephone As Landevel.UI.XpTextBox2
    Friend WithEvents txtFax As Landevel.UI.XpTextBox2
    Friend WithEvents txtEmail As Landevel.UI.XpTextBox2
    Friend WithEvents txtITNo As Landevel.UI.XpTextBox2
    Friend WithEvents txtCSTNo As Landevel.UI.XpTextBox2
    Friend WithEvents txtLSTNo As Landevel.UI.XpTextBox2
    Friend WithEvents txtPincode As Landevel.UI.XpTextBox2
    Friend WithEvents lblPincode As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblSTNumber As System.Windows.Forms.Label
    Friend WithEvents chkUseIndianVAT As Landevel.UI.XpCheckBox2
    Friend WithEvents AutoLabel3 As System.Windows.Forms.Label
    Friend WithEvents AutoLabel4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVATTINComposition As Landevel.UI.XpTextBox2
    Friend WithEvents lblVATTINComposition As System.Windows.Forms.Label
    Friend WithEvents txtMailingAddress2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dtApplicableFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cboStateCode As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cboCountry As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtVATTinNo As Landevel.UI.XpTextBox2

End Class
End Namespace
