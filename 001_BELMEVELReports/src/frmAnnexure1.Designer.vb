Partial Public Class frmAnnexure1
    Inherits BaseReports

	 <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.grd = New GridExtensions.MyGridControl
		Me.grdGT = New GridExtensions.MyGridControl
		Me.Panel1.SuspendLayout()
		CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.grd)
		Me.Panel1.Controls.Add(Me.grdGT)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1.Location = New System.Drawing.Point(0, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(1184, 389)
		Me.Panel1.TabIndex = 1
		Me.Panel1.Visible = False
		'
		'grd
		'
		Me.grd.ActivateCurrentCellBehavior = GridExtensions.GridCurrentCellActivateAction.Click
		Me.grd.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.grd.ExcludeHiddenCellsWhenCopying = False
		Me.grd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.grd.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
		Me.grd.HThumbColor = System.Drawing.SystemColors.ControlLightLight
		Me.grd.IncludeHeadersWhenCopying = False
		Me.grd.Location = New System.Drawing.Point(0, 0)
		Me.grd.Name = "grd"
		Me.grd.ReadOnlyDrag = False
		Me.grd.Size = New System.Drawing.Size(1184, 389)
		Me.grd.SmartSizeBox = False
		Me.grd.TabIndex = 3
		Me.grd.VThumbColor = System.Drawing.SystemColors.ControlLightLight
		'
		'grdGT
		'
		Me.grdGT.ActivateCurrentCellBehavior = GridExtensions.GridCurrentCellActivateAction.Click
		Me.grdGT.BackColor = System.Drawing.SystemColors.ControlLightLight
		Me.grdGT.ExcludeHiddenCellsWhenCopying = False
		Me.grdGT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.grdGT.GridVisualStyles = Syncfusion.Windows.Forms.GridVisualStyles.Office2007Blue
		Me.grdGT.HThumbColor = System.Drawing.SystemColors.ControlLightLight
		Me.grdGT.IncludeHeadersWhenCopying = False
		Me.grdGT.Location = New System.Drawing.Point(0, 0)
		Me.grdGT.Name = "grdGT"
		Me.grdGT.ReadOnlyDrag = False
		Me.grdGT.Size = New System.Drawing.Size(1184, 389)
		Me.grdGT.SmartSizeBox = False
		Me.grdGT.TabIndex = 4
		Me.grdGT.Visible = False
		Me.grdGT.VThumbColor = System.Drawing.SystemColors.ControlLightLight
		'
		'frmAnnexure1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(7, 18)
		Me.ClientSize = New System.Drawing.Size(1184, 389)
		Me.Controls.Add(Me.Panel1)
		Me.Name = "frmAnnexure1"
		Me.Text = "frmAnnexure1"
		Me.Controls.SetChildIndex(Me.Panel1, 0)
		Me.Panel1.ResumeLayout(False)
		CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	 End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    Friend WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl

End Class
