Partial Class frmLCMaster
#Region "Windows Form Designer generated code "

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)

    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Public WithEvents lblAlias As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlName As System.Windows.Forms.Panel
    Private WithEvents chkTransactionDetails As Landevel.UI.XpCheckBox
    Private WithEvents chkIndentInformation As Landevel.UI.XpCheckBox
    Friend WithEvents grdAlias As BELMEVEL.Masters.AliasGridView
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Private WithEvents Frame_grd As System.Windows.Forms.Panel
    Private WithEvents Frame_Revenue As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbUnder As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents chkMaterialReceivingDetails As Landevel.UI.XpCheckBox
    Private WithEvents chkCostingDetails As Landevel.UI.XpCheckBox
    Friend WithEvents TableLayoutPanel1 As BELMEVEL.UI.Controls.MyTableLayoutPanel
#End Region
End Class
