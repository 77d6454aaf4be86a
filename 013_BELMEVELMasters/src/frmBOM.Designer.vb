<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmBOM
	Inherits BaseDialog2

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub

    Public WithEvents grd As GridExtensions.DataEntryGrid
    Private WithEvents lbl_Unit As System.Windows.Forms.Label
    Public WithEvents txt_Unit As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents pnlBaseQuantity As System.Windows.Forms.Panel
    Friend WithEvents pnlItemKit As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkIsItemKit As Landevel.UI.XpCheckBox
    Friend WithEvents chkPrint As Landevel.UI.XpCheckBox
    Friend WithEvents chkCalculate As Landevel.UI.XpCheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents grdAddlCost As GridExtensions.DataEntryGrid

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub
End Class
