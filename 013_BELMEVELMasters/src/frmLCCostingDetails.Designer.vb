<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLCCostingDetails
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
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents txtBankCommission As Landevel.UI.XpTextBox2
    Friend WithEvents txtClosingMargin As Landevel.UI.XpTextBox2
    Friend WithEvents txtOpeningMargin As Landevel.UI.XpTextBox2
    Friend WithEvents txtPNTCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtFCCAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtBankInterest As Landevel.UI.XpTextBox2
    Friend WithEvents txtOthersCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtAssessableValue As Landevel.UI.XpTextBox2
    Friend WithEvents txtCustomDuty As Landevel.UI.XpTextBox2
    Friend WithEvents txtVATAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtAITAmount As Landevel.UI.XpTextBox2
    Friend WithEvents Label13 As System.Windows.Forms.Label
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
    Friend WithEvents txtJettyCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtHandlingCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtTransportationCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtLCAmendmentCost As Landevel.UI.XpTextBox2
    Friend WithEvents txtCFLessCommission As Landevel.UI.XpTextBox2
    Friend WithEvents txtCFCommission As Landevel.UI.XpTextBox2
    Friend WithEvents txtMiscExpenses As Landevel.UI.XpTextBox2
    Friend WithEvents txtPSICharge As Landevel.UI.XpTextBox2
    Friend WithEvents txtSDAmount As Landevel.UI.XpTextBox2
    Friend WithEvents txtDFVAT As Landevel.UI.XpTextBox2
    Friend WithEvents txtIDSCAmount As Landevel.UI.XpTextBox2
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents XpTextBox21 As Landevel.UI.XpTextBox2
    Friend WithEvents XpTextBox22 As Landevel.UI.XpTextBox2
    Friend WithEvents XpTextBox23 As Landevel.UI.XpTextBox2
End Class
