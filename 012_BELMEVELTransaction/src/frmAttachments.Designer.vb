<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttachments
	Inherits BELMEVEL.Masters.BaseDialog2

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Windows.Forms.Application.DoEvents()
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents grd As GridExtensions.DataEntryGrid

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.grd = New GridExtensions.DataEntryGrid()
		CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'btn_OK
		'
		Me.btn_OK.Location = New System.Drawing.Point(408, 336)
		'
		'btn_Cancel
		'
		Me.btn_Cancel.Location = New System.Drawing.Point(406, 352)
		Me.btn_Cancel.TabIndex = 2
		'
		'grd
		'
		Me.grd.Location = New System.Drawing.Point(0, 0)
		Me.grd.Name = "grd"
		Me.grd.Size = New System.Drawing.Size(503, 329)
		Me.grd.TabIndex = 0
		'
		'frmAttachments
		'
		Me.ClientSize = New System.Drawing.Size(503, 375)
		Me.Controls.Add(Me.grd)
		Me.MaximumSize = New System.Drawing.Size(751, 387)
		Me.Name = "frmAttachments"
		CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
