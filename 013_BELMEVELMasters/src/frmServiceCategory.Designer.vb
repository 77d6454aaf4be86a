Partial Class frmServiceCategory

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Private Sub InitializeComponent()
    End Sub

    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents txtAccountingCode As Landevel.UI.XpTextBox
    Friend WithEvents txtCode As Landevel.UI.XpTextBox
    Friend WithEvents txtName As Landevel.UI.XpTextBox
    Friend WithEvents lblGridDetails As System.Windows.Forms.Label
    Friend WithEvents lblAccountingCode As System.Windows.Forms.Label
    Friend WithEvents lblCode As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlGridDetails As System.Windows.Forms.Panel
    Friend WithEvents txtCategoryCode As Landevel.UI.XpTextBox
    Friend WithEvents lblCategoryCode As System.Windows.Forms.Label
End Class
