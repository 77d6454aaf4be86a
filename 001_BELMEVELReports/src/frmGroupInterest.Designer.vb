Partial Class frmGroupInterest
#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
		Me.ClientSize = New System.Drawing.Size(640, 480)
		Me.Text = "Group Interest"
	End Sub

	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Public WithEvents grd As GridExtensions.MyGridControl
	Friend WithEvents grdGT As GridExtensions.MyGridControl
	Private components As System.ComponentModel.IContainer

	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub

#End Region
End Class
