<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerLedger
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tbpnlLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.txtCountry = New Landevel.UI.XpTextBoxFilter2()
        Me.txtCity = New Landevel.UI.XpTextBoxFilter2()
        Me.txtContactPerson = New Landevel.UI.XpTextBoxFilter2()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.lblCity = New System.Windows.Forms.Label()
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
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.txtCompanyName = New Landevel.UI.XpTextBoxFilter2()
        Me.meAddress = New DevExpress.XtraEditors.MemoEdit()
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
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblUnder = New System.Windows.Forms.Label()
        Me.txtName = New Landevel.UI.XpTextBoxFilter2()
        Me.cboUnder = New BELMEVEL.UI.LookUpComboEdit()
        Me.lblParentGroup = New System.Windows.Forms.Label()
        Me.seplblAddress = New Global.SeparatorLabel()
        Me.seplblPhone = New Global.SeparatorLabel()
        Me.seplblOther = New Global.SeparatorLabel()
        Me.tbpnlLeft.Name = "tbpnlLeft"
        Me.lblCountry.Name = "lblCountry"
        Me.txtCountry.Name = "txtCountry"
        Me.txtCity.Name = "txtCity"
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCity.Name = "lblCity"
        Me.txtEMail.Name = "txtEMail"
        Me.txtFax.Name = "txtFax"
        Me.lblEMail.Name = "lblEMail"
        Me.lblAddress.Name = "lblAddress"
        Me.lblFax.Name = "lblFax"
        Me.txtBusinessPhone.Name = "txtBusinessPhone"
        Me.lblState.Name = "lblState"
        Me.cboState.Name = "cboState"
        Me.lblBusinessPhone.Name = "lblBusinessPhone"
        Me.lblPinCode.Name = "lblPinCode"
        Me.txtPinCode.Name = "txtPinCode"
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.meAddress.Name = "meAddress"
        Me.lblMobile.Name = "lblMobile"
        Me.lblBusinessPhone2.Name = "lblBusinessPhone2"
        Me.txtMobile.Name = "txtMobile"
        Me.txtBusinessPhone2.Name = "txtBusinessPhone2"
        Me.tbpnlRight.Name = "tbpnlRight"
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.lblHomePhone.Name = "lblHomePhone"
        Me.lblHomePhone2.Name = "lblHomePhone2"
        Me.txtHomePhone2.Name = "txtHomePhone2"
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblAnniversary.Name = "lblAnniversary"
        Me.dtAnniversary.Name = "dtAnniversary"
        Me.dtBirthday.Name = "dtBirthday"
        Me.lblName.Name = "lblName"
        Me.lblUnder.Name = "lblUnder"
        Me.txtName.Name = "txtName"
        Me.cboUnder.Name = "cboUnder"
        Me.lblParentGroup.Name = "lblParentGroup"
        Me.seplblAddress.Name = "seplblAddress"
        Me.seplblPhone.Name = "seplblPhone"
        Me.seplblOther.Name = "seplblOther"
        Me.tbpnlLeft.ColumnCount = 2
        Me.tbpnlLeft.AutoSize = True
        Me.tbpnlRight.ColumnCount = 2
        Me.tbpnlRight.AutoSize = True
        Me.lblName.Text = "Name"
        Me.lblName.AutoSize = True
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtName.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblName)
        Me.tbpnlLeft.Controls.Add(Me.txtName)
        Me.lblUnder.Text = "Under"
        Me.lblUnder.AutoSize = True
        Me.lblUnder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboUnder.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblUnder)
        Me.tbpnlLeft.Controls.Add(Me.cboUnder)
        Me.lblParentGroup.AutoSize = True
        Me.tbpnlLeft.Controls.Add(Me.lblParentGroup)
        Me.tbpnlLeft.SetColumnSpan(Me.lblParentGroup, 2)
        Me.lblCompanyName.Text = "Company name"
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCompanyName.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblCompanyName)
        Me.tbpnlLeft.Controls.Add(Me.txtCompanyName)
        Me.lblContactPerson.Text = "Contact person"
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtContactPerson.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblContactPerson)
        Me.tbpnlLeft.Controls.Add(Me.txtContactPerson)
        Me.seplblAddress.Text = "Address"
        Me.seplblAddress.AutoSize = True
        Me.tbpnlLeft.Controls.Add(Me.seplblAddress)
        Me.tbpnlLeft.SetColumnSpan(Me.seplblAddress, 2)
        Me.lblAddress.Text = "Address"
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.meAddress.Size = New System.Drawing.Size(220, 60)
        Me.tbpnlLeft.Controls.Add(Me.lblAddress)
        Me.tbpnlLeft.Controls.Add(Me.meAddress)
        Me.lblCity.Text = "City"
        Me.lblCity.AutoSize = True
        Me.lblCity.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCity.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblCity)
        Me.tbpnlLeft.Controls.Add(Me.txtCity)
        Me.lblState.Text = "State"
        Me.lblState.AutoSize = True
        Me.lblState.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboState.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblState)
        Me.tbpnlLeft.Controls.Add(Me.cboState)
        Me.lblPinCode.Text = "PIN code"
        Me.lblPinCode.AutoSize = True
        Me.lblPinCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPinCode.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblPinCode)
        Me.tbpnlLeft.Controls.Add(Me.txtPinCode)
        Me.lblCountry.Text = "Country"
        Me.lblCountry.AutoSize = True
        Me.lblCountry.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCountry.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlLeft.Controls.Add(Me.lblCountry)
        Me.tbpnlLeft.Controls.Add(Me.txtCountry)
        Me.seplblPhone.Text = "Phone"
        Me.seplblPhone.AutoSize = True
        Me.tbpnlRight.Controls.Add(Me.seplblPhone)
        Me.tbpnlRight.SetColumnSpan(Me.seplblPhone, 2)
        Me.lblBusinessPhone.Text = "Business phone"
        Me.lblBusinessPhone.AutoSize = True
        Me.lblBusinessPhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBusinessPhone.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblBusinessPhone)
        Me.tbpnlRight.Controls.Add(Me.txtBusinessPhone)
        Me.lblBusinessPhone2.Text = "Business phone 2"
        Me.lblBusinessPhone2.AutoSize = True
        Me.lblBusinessPhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtBusinessPhone2.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblBusinessPhone2)
        Me.tbpnlRight.Controls.Add(Me.txtBusinessPhone2)
        Me.lblMobile.Text = "Mobile"
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMobile.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblMobile)
        Me.tbpnlRight.Controls.Add(Me.txtMobile)
        Me.lblHomePhone.Text = "Home phone"
        Me.lblHomePhone.AutoSize = True
        Me.lblHomePhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtHomePhone.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblHomePhone)
        Me.tbpnlRight.Controls.Add(Me.txtHomePhone)
        Me.lblHomePhone2.Text = "Home phone 2"
        Me.lblHomePhone2.AutoSize = True
        Me.lblHomePhone2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtHomePhone2.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblHomePhone2)
        Me.tbpnlRight.Controls.Add(Me.txtHomePhone2)
        Me.lblFax.Text = "Fax"
        Me.lblFax.AutoSize = True
        Me.lblFax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFax.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblFax)
        Me.tbpnlRight.Controls.Add(Me.txtFax)
        Me.lblEMail.Text = "E-mail"
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEMail.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblEMail)
        Me.tbpnlRight.Controls.Add(Me.txtEMail)
        Me.seplblOther.Text = "Other"
        Me.seplblOther.AutoSize = True
        Me.tbpnlRight.Controls.Add(Me.seplblOther)
        Me.tbpnlRight.SetColumnSpan(Me.seplblOther, 2)
        Me.lblBirthday.Text = "Birthday"
        Me.lblBirthday.AutoSize = True
        Me.lblBirthday.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtBirthday.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblBirthday)
        Me.tbpnlRight.Controls.Add(Me.dtBirthday)
        Me.lblAnniversary.Text = "Anniversary"
        Me.lblAnniversary.AutoSize = True
        Me.lblAnniversary.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtAnniversary.Size = New System.Drawing.Size(220, 20)
        Me.tbpnlRight.Controls.Add(Me.lblAnniversary)
        Me.tbpnlRight.Controls.Add(Me.dtAnniversary)
        Me.Controls.Add(Me.tbpnlLeft)
        Me.Controls.Add(Me.tbpnlRight)
        Me.Name = "frmCustomerLedger"
        Me.Text = "Customer"
    End Sub
    Friend WithEvents tbpnlLeft As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblCountry As System.Windows.Forms.Label
    Private WithEvents txtCountry As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtCity As Landevel.UI.XpTextBoxFilter2
    Private WithEvents txtContactPerson As Landevel.UI.XpTextBoxFilter2
    Private WithEvents lblCompanyName As System.Windows.Forms.Label
    Private WithEvents lblCity As System.Windows.Forms.Label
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
    Private WithEvents lblContactPerson As System.Windows.Forms.Label
    Private WithEvents txtCompanyName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents meAddress As DevExpress.XtraEditors.MemoEdit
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
    Private WithEvents dtAnniversary As UI.Controls.TallyDateBlank2
    Private WithEvents dtBirthday As UI.Controls.TallyDateBlank2
    Private WithEvents lblName As System.Windows.Forms.Label
    Private WithEvents lblUnder As System.Windows.Forms.Label
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter2
    Private WithEvents cboUnder As UI.LookUpComboEdit
    Friend WithEvents lblParentGroup As System.Windows.Forms.Label
    Friend WithEvents seplblAddress As Global.SeparatorLabel
    Friend WithEvents seplblPhone As Global.SeparatorLabel
    Friend WithEvents seplblOther As Global.SeparatorLabel
#End Region
End Class
