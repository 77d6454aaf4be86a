<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTender
    Inherits MasterBaseNew

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
    Private WithEvents lblFormat As System.Windows.Forms.Label
    Private WithEvents cboFormat As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblName As System.Windows.Forms.Label
    Private WithEvents lblLedger As System.Windows.Forms.Label
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents cboLedger As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents gbValidationFormat As System.Windows.Forms.GroupBox
    Private WithEvents lblCurrency As System.Windows.Forms.Label
    Private WithEvents cboCurrency As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents chkIsActive As Landevel.UI.XpCheckBox
    Friend WithEvents lblMaskDescription As System.Windows.Forms.Label
    Private WithEvents txtValidationMask As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblValidationMask As System.Windows.Forms.Label
    Private WithEvents tbMain As System.Windows.Forms.TableLayoutPanel
End Class
