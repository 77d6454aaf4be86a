Partial Class frmSalesPurchaseBillsPending
    Inherits BaseReports

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            Me.Leave_MDIChild()
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents grd As Global.GridExtensions.MyGridControl
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents grdGT As Global.GridExtensions.MyGridControl
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New Global.GridExtensions.MyGridControl
        Me.grdGT = New Global.GridExtensions.MyGridControl
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Controls.Add(Me.grd)
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        '
        'grdGT
        '
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Height = 24
        Me.grdGT.Name = "grdGT"
        '
        'frmSalesPurchaseBillsPending
        '
        Me.ClientSize = New System.Drawing.Size(440, 285)
        Me.Controls.Add(Me.grdGT)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmSalesPurchaseBillsPending"
        CType(Me.grdGT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
