<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAddress
    Inherits BELMEVEL.Transaction.BaseDialog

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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.XpTextBoxFilter3 = New Landevel.UI.XpTextBoxFilter()
        Me.XpTextBoxFilter2 = New Landevel.UI.XpTextBoxFilter()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEMail = New Landevel.UI.XpTextBoxFilter()
        Me.txtFax = New Landevel.UI.XpTextBoxFilter()
        Me.lblEMail = New System.Windows.Forms.Label()
        Me.lblMailAddress = New System.Windows.Forms.Label()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtTelephone = New Landevel.UI.XpTextBoxFilter()
        Me.lblState = New System.Windows.Forms.Label()
        Me.txtContactPerson = New Landevel.UI.XpTextBoxFilter()
        Me.cboState = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.lblPinCode = New System.Windows.Forms.Label()
        Me.txtPinCode = New Landevel.UI.XpTextBoxFilter()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.lblMailName = New System.Windows.Forms.Label()
        Me.txtMailName = New Landevel.UI.XpTextBoxFilter()
        Me.XpTextBoxFilter1 = New Landevel.UI.XpTextBoxFilter()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grdAlias = New AliasGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.AutoCompleteCombo1 = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.XpTextBoxFilter3.Name = "XpTextBoxFilter3"
        Me.XpTextBoxFilter2.Name = "XpTextBoxFilter2"
        Me.Label2.Name = "Label2"
        Me.Label1.Name = "Label1"
        Me.txtEMail.Name = "txtEMail"
        Me.txtFax.Name = "txtFax"
        Me.lblEMail.Name = "lblEMail"
        Me.lblMailAddress.Name = "lblMailAddress"
        Me.lblFax.Name = "lblFax"
        Me.txtTelephone.Name = "txtTelephone"
        Me.lblState.Name = "lblState"
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.cboState.Name = "cboState"
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblPinCode.Name = "lblPinCode"
        Me.txtPinCode.Name = "txtPinCode"
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblMailName.Name = "lblMailName"
        Me.txtMailName.Name = "txtMailName"
        Me.XpTextBoxFilter1.Name = "XpTextBoxFilter1"
        Me.Label3.Name = "Label3"
        Me.grdAlias.Name = "grdAlias"
        Me.Panel1.Name = "Panel1"
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.Label4.Name = "Label4"
        Me.Label5.Name = "Label5"
        Me.Label6.Name = "Label6"
        Me.Label8.Name = "Label8"
        Me.Label9.Name = "Label9"
        Me.Label10.Name = "Label10"
        Me.Label11.Name = "Label11"
        Me.Label12.Name = "Label12"
        Me.Label13.Name = "Label13"
        Me.AutoCompleteCombo1.Name = "AutoCompleteCombo1"
        Me.Label7.Name = "Label7"
        Me.Label14.Name = "Label14"
        Me.Label15.Name = "Label15"
        Me.SuspendLayout()
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.AutoScroll = True
        Me.lblMailName.Text = "Mailing name"
        Me.lblMailName.AutoSize = True
        Me.lblMailName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMailName.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMailName)
        Me.TableLayoutPanel1.Controls.Add(Me.txtMailName)
        Me.lblMailAddress.Text = "Address"
        Me.lblMailAddress.AutoSize = True
        Me.lblMailAddress.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.XpTextBoxFilter1.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblMailAddress)
        Me.TableLayoutPanel1.Controls.Add(Me.XpTextBoxFilter1)
        Me.Label1.Text = ""
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.XpTextBoxFilter2.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1)
        Me.TableLayoutPanel1.Controls.Add(Me.XpTextBoxFilter2)
        Me.Label2.Text = ""
        Me.Label2.AutoSize = True
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.XpTextBoxFilter3.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2)
        Me.TableLayoutPanel1.Controls.Add(Me.XpTextBoxFilter3)
        Me.lblState.Text = "State"
        Me.lblState.AutoSize = True
        Me.lblState.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboState.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblState)
        Me.TableLayoutPanel1.Controls.Add(Me.cboState)
        Me.lblPinCode.Text = "PIN code"
        Me.lblPinCode.AutoSize = True
        Me.lblPinCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtPinCode.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPinCode)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPinCode)
        Me.lblContactPerson.Text = "Contact person"
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtContactPerson.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblContactPerson)
        Me.TableLayoutPanel1.Controls.Add(Me.txtContactPerson)
        Me.lblTelephone.Text = "Telephone"
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtTelephone.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTelephone)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTelephone)
        Me.lblFax.Text = "Fax"
        Me.lblFax.AutoSize = True
        Me.lblFax.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFax.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFax)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFax)
        Me.lblEMail.Text = "E-mail"
        Me.lblEMail.AutoSize = True
        Me.lblEMail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEMail.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEMail)
        Me.TableLayoutPanel1.Controls.Add(Me.txtEMail)
        Me.Label7.Text = ""
        Me.Label7.AutoSize = True
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.AutoCompleteCombo1.Size = New System.Drawing.Size(220, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7)
        Me.TableLayoutPanel1.Controls.Add(Me.AutoCompleteCombo1)
        Me.Label3.Text = "Alias"
        Me.Label3.AutoSize = True
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.grdAlias.Size = New System.Drawing.Size(220, 60)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3)
        Me.TableLayoutPanel1.Controls.Add(Me.grdAlias)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.Label5.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.Label6.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.Label8.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.Label9.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.Label10.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.Label11.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.Label12.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label12)
        Me.Label13.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.Label14.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.Label15.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Height = 24
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(400, 420)
        Me.Name = "DlgAddress"
        Me.Text = "Address"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents XpTextBoxFilter3 As Landevel.UI.XpTextBoxFilter
    Private WithEvents XpTextBoxFilter2 As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents txtEMail As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtFax As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblEMail As System.Windows.Forms.Label
    Private WithEvents lblMailAddress As System.Windows.Forms.Label
    Private WithEvents lblFax As System.Windows.Forms.Label
    Private WithEvents txtTelephone As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblState As System.Windows.Forms.Label
    Private WithEvents txtContactPerson As Landevel.UI.XpTextBoxFilter
    Friend WithEvents cboState As UI.Controls.AutoCompleteCombo
    Private WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents lblPinCode As System.Windows.Forms.Label
    Friend WithEvents txtPinCode As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblContactPerson As System.Windows.Forms.Label
    Private WithEvents lblMailName As System.Windows.Forms.Label
    Private WithEvents txtMailName As Landevel.UI.XpTextBoxFilter
    Private WithEvents XpTextBoxFilter1 As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label3 As System.Windows.Forms.Label

    Private WithEvents grdAlias As AliasGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label11 As System.Windows.Forms.Label
    Private WithEvents Label12 As System.Windows.Forms.Label
    Private WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AutoCompleteCombo1 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
