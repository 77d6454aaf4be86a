Partial Class frmVoucherExtract
	Inherits BaseReports

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
	End Sub
	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Friend WithEvents grdGT As GridExtensions.MyGridControl
	Public WithEvents grd As GridExtensions.MyGridControl
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
	End Sub

End Class
