Partial Class frmPriceLevels
	Inherits DevExpress.XtraEditors.XtraForm

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
	End Sub
	Friend WithEvents grd As GridExtensions.DataEntryGrid
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents ButtonOK As Landevel.UI.XpButton2
	Friend WithEvents ButtonCancel As Landevel.UI.XpButton2
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
	End Sub

End Class
