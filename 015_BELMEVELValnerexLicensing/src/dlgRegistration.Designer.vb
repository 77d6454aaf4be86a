<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgRegistration
    Inherits DevExpress.XtraEditors.XtraForm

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(dlgRegistration))
        Me.cmdRegister = New DevExpress.XtraEditors.SimpleButton
        Me.txtName = New Landevel.UI.XpTextBox2
        Me.txtOrganization = New Landevel.UI.XpTextBox2
        Me.lblName = New System.Windows.Forms.Label
        Me.lblOrganization = New System.Windows.Forms.Label
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton
        Me.txtSerialNumber = New Landevel.UI.XpTextBox2
        Me.lblSerialNumber = New System.Windows.Forms.Label
        Me.lblMobileNo = New System.Windows.Forms.Label
        Me.txtMobileNo = New Landevel.UI.XpTextBox2
        Me.lblEMail = New System.Windows.Forms.Label
        Me.lblMailingAddress = New System.Windows.Forms.Label
        Me.txtEMail = New Landevel.UI.XpTextBox2
        Me.txtMailingAddress = New DevExpress.XtraEditors.MemoEdit
        Me.lblFax = New System.Windows.Forms.Label
        Me.lblPhoneNo = New System.Windows.Forms.Label
        Me.txtPhoneNo = New Landevel.UI.XpTextBox2
        Me.txtFax = New Landevel.UI.XpTextBox2
        Me.lblCity = New System.Windows.Forms.Label
        Me.lblState = New System.Windows.Forms.Label
        Me.lblCountry = New System.Windows.Forms.Label
        Me.txtCity = New Landevel.UI.XpTextBox2
        Me.txtState = New Landevel.UI.XpTextBox2
        Me.txtCountry = New Landevel.UI.XpTextBox2
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPinCode = New Landevel.UI.XpTextBox2
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblP1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdRegister
        '
        Me.cmdRegister.Enabled = False
        Me.cmdRegister.Location = New System.Drawing.Point(75, 371)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(159, 29)
        Me.cmdRegister.TabIndex = 18
        Me.cmdRegister.Text = "&Register"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.LightGray
        Me.txtName.Enabled = False
        Me.txtName.Location = New System.Drawing.Point(152, 105)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(192, 21)
        Me.txtName.TabIndex = 1
        '
        'txtOrganization
        '
        Me.txtOrganization.Enabled = False
        Me.txtOrganization.Location = New System.Drawing.Point(152, 135)
        Me.txtOrganization.Name = "txtOrganization"
        Me.txtOrganization.Size = New System.Drawing.Size(192, 21)
        Me.txtOrganization.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(24, 108)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(120, 18)
        Me.lblName.TabIndex = 37
        Me.lblName.Text = "Name * "
        '
        'lblOrganization
        '
        Me.lblOrganization.BackColor = System.Drawing.Color.Transparent
        Me.lblOrganization.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrganization.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrganization.Location = New System.Drawing.Point(24, 138)
        Me.lblOrganization.Name = "lblOrganization"
        Me.lblOrganization.Size = New System.Drawing.Size(120, 18)
        Me.lblOrganization.TabIndex = 38
        Me.lblOrganization.Text = "Organization * "
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(264, 371)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(151, 29)
        Me.cmdCancel.TabIndex = 19
        Me.cmdCancel.Text = "&Cancel"
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.BackColor = System.Drawing.Color.LightGray
        Me.txtSerialNumber.Enabled = False
        Me.txtSerialNumber.Location = New System.Drawing.Point(152, 75)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(192, 21)
        Me.txtSerialNumber.TabIndex = 17
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblSerialNumber.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSerialNumber.Location = New System.Drawing.Point(24, 78)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(104, 18)
        Me.lblSerialNumber.TabIndex = 39
        Me.lblSerialNumber.Text = "Serial Number "
        '
        'lblMobileNo
        '
        Me.lblMobileNo.BackColor = System.Drawing.Color.Transparent
        Me.lblMobileNo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMobileNo.Location = New System.Drawing.Point(371, 108)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(120, 18)
        Me.lblMobileNo.TabIndex = 40
        Me.lblMobileNo.Text = "Mobile No * "
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Enabled = False
        Me.txtMobileNo.Location = New System.Drawing.Point(466, 105)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(192, 21)
        Me.txtMobileNo.TabIndex = 4
        '
        'lblEMail
        '
        Me.lblEMail.BackColor = System.Drawing.Color.Transparent
        Me.lblEMail.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMail.Location = New System.Drawing.Point(24, 165)
        Me.lblEMail.Name = "lblEMail"
        Me.lblEMail.Size = New System.Drawing.Size(120, 18)
        Me.lblEMail.TabIndex = 39
        Me.lblEMail.Text = "E-Mail * "
        '
        'lblMailingAddress
        '
        Me.lblMailingAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblMailingAddress.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMailingAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMailingAddress.Location = New System.Drawing.Point(24, 195)
        Me.lblMailingAddress.Name = "lblMailingAddress"
        Me.lblMailingAddress.Size = New System.Drawing.Size(120, 18)
        Me.lblMailingAddress.TabIndex = 40
        Me.lblMailingAddress.Text = "Mailing Address * "
        '
        'txtEMail
        '
        Me.txtEMail.Enabled = False
        Me.txtEMail.Location = New System.Drawing.Point(152, 165)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.Size = New System.Drawing.Size(192, 21)
        Me.txtEMail.TabIndex = 5
        '
        'txtMailingAddress
        '
        Me.txtMailingAddress.Location = New System.Drawing.Point(152, 195)
        Me.txtMailingAddress.Name = "txtMailingAddress"
        '
        '
        '
        Me.txtMailingAddress.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Flat
        Me.txtMailingAddress.Properties.MaxLength = 50
        Me.txtMailingAddress.Size = New System.Drawing.Size(192, 44)
        Me.txtMailingAddress.TabIndex = 7
        '
        'lblFax
        '
        Me.lblFax.BackColor = System.Drawing.Color.Transparent
        Me.lblFax.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFax.Location = New System.Drawing.Point(24, 105)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(120, 18)
        Me.lblFax.TabIndex = 39
        Me.lblFax.Text = "Fax "
        '
        'lblPhoneNo
        '
        Me.lblPhoneNo.BackColor = System.Drawing.Color.Transparent
        Me.lblPhoneNo.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPhoneNo.Location = New System.Drawing.Point(371, 138)
        Me.lblPhoneNo.Name = "lblPhoneNo"
        Me.lblPhoneNo.Size = New System.Drawing.Size(120, 18)
        Me.lblPhoneNo.TabIndex = 40
        Me.lblPhoneNo.Text = "Phone No * "
        '
        'txtPhoneNo
        '
        Me.txtPhoneNo.Enabled = False
        Me.txtPhoneNo.Location = New System.Drawing.Point(466, 135)
        Me.txtPhoneNo.Name = "txtPhoneNo"
        Me.txtPhoneNo.Size = New System.Drawing.Size(192, 21)
        Me.txtPhoneNo.TabIndex = 2
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(152, 105)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(192, 21)
        Me.txtFax.TabIndex = 0
        '
        'lblCity
        '
        Me.lblCity.BackColor = System.Drawing.Color.Transparent
        Me.lblCity.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCity.Location = New System.Drawing.Point(371, 165)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(120, 18)
        Me.lblCity.TabIndex = 39
        Me.lblCity.Text = "City * "
        '
        'lblState
        '
        Me.lblState.BackColor = System.Drawing.Color.Transparent
        Me.lblState.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblState.Location = New System.Drawing.Point(371, 195)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(120, 18)
        Me.lblState.TabIndex = 40
        Me.lblState.Text = "State * "
        '
        'lblCountry
        '
        Me.lblCountry.BackColor = System.Drawing.Color.Transparent
        Me.lblCountry.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCountry.Location = New System.Drawing.Point(371, 225)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(120, 18)
        Me.lblCountry.TabIndex = 40
        Me.lblCountry.Text = "Country * "
        '
        'txtCity
        '
        Me.txtCity.Enabled = False
        Me.txtCity.Location = New System.Drawing.Point(466, 165)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(192, 21)
        Me.txtCity.TabIndex = 6
        '
        'txtState
        '
        Me.txtState.Enabled = False
        Me.txtState.Location = New System.Drawing.Point(466, 195)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(192, 21)
        Me.txtState.TabIndex = 8
        '
        'txtCountry
        '
        Me.txtCountry.Enabled = False
        Me.txtCountry.Location = New System.Drawing.Point(466, 225)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(192, 21)
        Me.txtCountry.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(371, 256)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 18)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Pin Code "
        '
        'txtPinCode
        '
        Me.txtPinCode.Location = New System.Drawing.Point(466, 253)
        Me.txtPinCode.Name = "txtPinCode"
        Me.txtPinCode.Size = New System.Drawing.Size(192, 21)
        Me.txtPinCode.TabIndex = 10
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Money Twins"
        Me.DefaultLookAndFeel1.LookAndFeel.UseWindowsXPTheme = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(12, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(48, 16)
        Me.lblTitle.TabIndex = 42
        Me.lblTitle.Text = "Title"
        '
        'lblP1
        '
        Me.lblP1.BackColor = System.Drawing.Color.Transparent
        Me.lblP1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblP1.Location = New System.Drawing.Point(25, 31)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(632, 31)
        Me.lblP1.TabIndex = 43
        Me.lblP1.Text = "Before you can use your trial license, you must register ZALVINIAAttend Server applica" & _
            "tion. Please enter the following information and click on register button to get" & _
            " your serial number"
        '
        'dlgRegistration
        '
        Me.AcceptButton = Me.cmdRegister
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(672, 411)
        Me.Controls.Add(Me.lblP1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtOrganization)
        Me.Controls.Add(Me.lblOrganization)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.lblSerialNumber)
        Me.Controls.Add(Me.lblMobileNo)
        Me.Controls.Add(Me.txtMobileNo)
        Me.Controls.Add(Me.lblEMail)
        Me.Controls.Add(Me.lblMailingAddress)
        Me.Controls.Add(Me.txtEMail)
        Me.Controls.Add(Me.txtMailingAddress)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.lblPhoneNo)
        Me.Controls.Add(Me.txtPhoneNo)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPinCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgRegistration"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdRegister As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtName As Landevel.UI.XpTextBox2
    Friend WithEvents txtOrganization As Landevel.UI.XpTextBox2
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblOrganization As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSerialNumber As Landevel.UI.XpTextBox2
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents lblMobileNo As System.Windows.Forms.Label
    Friend WithEvents txtMobileNo As Landevel.UI.XpTextBox2
    Friend WithEvents lblEMail As System.Windows.Forms.Label
    Friend WithEvents lblMailingAddress As System.Windows.Forms.Label
    Friend WithEvents txtEMail As Landevel.UI.XpTextBox2
    Friend WithEvents txtMailingAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents lblPhoneNo As System.Windows.Forms.Label
    Friend WithEvents txtPhoneNo As Landevel.UI.XpTextBox2
    Friend WithEvents txtFax As Landevel.UI.XpTextBox2
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents txtCity As Landevel.UI.XpTextBox2
    Friend WithEvents txtState As Landevel.UI.XpTextBox2
    Friend WithEvents txtCountry As Landevel.UI.XpTextBox2
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPinCode As Landevel.UI.XpTextBox2
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblP1 As System.Windows.Forms.Label
End Class
