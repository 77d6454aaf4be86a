Imports Syncfusion.Windows.Forms.Grid

Partial Class frmVoucherRegister
    Inherits BaseReports

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.pnlGridContainer.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.pnlGridContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(600, 344)
        Me.pnlGridContainer.TabIndex = 3
        '
        'grd
        '
        Me.grd.ActivateCurrentCellBehavior = GridCellActivateAction.DblClickOnCell
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        Me.grd.NumberedColHeaders = False
        Me.grd.NumberedRowHeaders = False
        Me.grd.TabIndex = 10
        Me.grd.TopIndex = 0
        Me.grd.Zoom = 100
        '
        'VoucherRegisterForm
        '
        Me.AutoScale = False
        Me.ClientSize = New System.Drawing.Size(600, 344)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.IsActive = False
        Me.Name = "VoucherRegisterForm"
        Me.Text = "Voucher Register"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlGridContainer.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
