Partial Class frmVatClassificationVouchers

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmVatClassificationVouchers))
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        ' The report's code works on the base's main and totals grids (gcBase, gcGT): these two.
        Me.gcBase = Me.grd
        Me.gcGT = Me.grdGT
        Me.pnlGridContainer.SuspendLayout()
        Me.grdGT.BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.AllowDrop = True
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(771, 109)
        Me.pnlGridContainer.TabIndex = 12
        '
        'grdGT
        '
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Location = New System.Drawing.Point(0, 0)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.Height = 24
        Me.grdGT.TabIndex = 0
        '
        'frmVatClassificationVouchers
        '
        Me.AccessibleName = Nothing
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmVatClassificationVouchers"
        Me.Size = New System.Drawing.Size(771, 109)
        Me.pnlGridContainer.ResumeLayout(False)
        Me.grdGT.EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
