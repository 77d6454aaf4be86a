Partial Class frmLedgerInterest
	Inherits BaseReports

	'Windows Form Designer generated code 
	Private components As System.ComponentModel.IContainer

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		'NOTE: The following procedure is required by the Windows Form Designer
		'It can be modified using the Windows Form Designer.
		'Do not modify it using the code editor.
        Me.pnlGridContainer = New System.Windows.Forms.Panel()
        Me.grd = New GridExtensions.MyGridControl()
        Me.grdGT = New GridExtensions.MyGridControl()
        Me.pnlGridContainer.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(704, 480)
        Me.pnlGridContainer.TabIndex = 2
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(700, 476)
        Me.grd.TabIndex = 0
        '
        'grdGT
        '
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Location = New System.Drawing.Point(0, 476)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.Size = New System.Drawing.Size(700, 40)
        Me.grdGT.TabIndex = 1
        '
        'frmLedgerInterest
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(704, 486)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmLedgerInterest"
        Me.pnlGridContainer.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
    End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Public WithEvents grd As GridExtensions.MyGridControl
	Friend WithEvents grdGT As GridExtensions.MyGridControl
#End Region
End Class
