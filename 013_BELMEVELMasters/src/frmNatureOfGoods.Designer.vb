Partial Class frmNatureOfGoods
#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents txtPaymentCode As Landevel.UI.XpTextBox
    Friend WithEvents txtSection As Landevel.UI.XpTextBox
    Friend WithEvents txtName As Landevel.UI.XpTextBox
    Friend WithEvents lblGridDetails As System.Windows.Forms.Label
    Friend WithEvents lblPaymentCode As System.Windows.Forms.Label
    Friend WithEvents lblSection As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlGridDetails As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> Private Sub InitializeComponent()
    End Sub
#End Region
End Class
