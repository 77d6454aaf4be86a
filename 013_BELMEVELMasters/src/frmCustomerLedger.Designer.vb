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
    End Sub
    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
