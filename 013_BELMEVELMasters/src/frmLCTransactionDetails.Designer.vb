<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCTransactionDetails
    Inherits BaseDialog2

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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtLCAmount As Landevel.UI.XpTextBox2
    Friend WithEvents dtETAFactoryDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtETAPortDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtETDDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtTransShipment As Landevel.UI.XpTextBox2
    Friend WithEvents txtHSCode As Landevel.UI.XpTextBox2
    Friend WithEvents txtPartShipment As Landevel.UI.XpTextBox2
    Friend WithEvents txtTransportationMode As Landevel.UI.XpTextBox2
    Friend WithEvents txtCountryOfOrigin As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtLCOpeningBranch As Landevel.UI.XpTextBox2
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtModeOfPurchase As Landevel.UI.XpTextBox2
    Friend WithEvents txtLCApplicantName As Landevel.UI.XpTextBox2
    Friend WithEvents txtInsuranceCompany As Landevel.UI.XpTextBox2
    Friend WithEvents txtAdvisingBranch As Landevel.UI.XpTextBox2
    Friend WithEvents txtAdvThroughBank As Landevel.UI.XpTextBox2
    Friend WithEvents txtAdvThroughBranch As Landevel.UI.XpTextBox2
    Friend WithEvents txtDraftDrawnAt As Landevel.UI.XpTextBox2
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbLocalCurrency As Landevel.UI.XpLookUpComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents dtLCExpiryDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents dtLastDateOfShipment As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtLCANumber As Landevel.UI.XpTextBox2
    Friend WithEvents txtPortOfDestination As Landevel.UI.XpTextBox2
    Friend WithEvents cmbLCOpeningBank As Landevel.UI.XpLookUpComboBox
    Friend WithEvents txtAdvisingBank As Landevel.UI.XpTextBox2

End Class
