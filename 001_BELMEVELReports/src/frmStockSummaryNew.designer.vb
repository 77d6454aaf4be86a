Partial Class frmStockSummaryNew
	Inherits BELMEVEL.Reports.BaseReports

	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		MyBase.Dispose(Disposing)
	End Sub
	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Public WithEvents grd As GridExtensions.MyGridControl
	Public WithEvents grdGT As GridExtensions.MyGridControl

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.pnlGridContainer = New System.Windows.Forms.Panel
		Me.grd = New GridExtensions.MyGridControl
		Me.grdGT = New GridExtensions.MyGridControl
		Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
		Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.grdGT.Height = 24
		Me.pnlGridContainer.Controls.Add(Me.grd)
		Me.pnlGridContainer.Controls.Add(Me.grdGT)
		Me.Controls.Add(Me.pnlGridContainer)
		Me.ClientSize = New System.Drawing.Size(760, 480)
		Me.Text = "Stock Summary"
	End Sub
End Class
