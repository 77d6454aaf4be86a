<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAddress
    Inherits BELMEVEL.Transaction.BaseDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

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
