Partial Class frmOrderSummary
#Region "  Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    Public WithEvents grdGT As GridExtensions.MyGridControl

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.pnlGridContainer = New System.Windows.Forms.Panel()
        Me.grd = New GridExtensions.MyGridControl()
        Me.grdGT = New GridExtensions.MyGridControl()
        Me.pnlGridContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.pnlGridContainer.Location = New System.Drawing.Point(8, 16)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(712, 528)
        Me.pnlGridContainer.TabIndex = 0
        '
        'grd
        '
        Me.grd.ForeColor = System.Drawing.Color.Black
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(712, 488)
        Me.grd.TabIndex = 0
        '
        'grdGT
        '
        Me.grdGT.Location = New System.Drawing.Point(0, 488)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.Size = New System.Drawing.Size(712, 40)
        Me.grdGT.TabIndex = 1
        '
        'frmOrderSummary
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(829, 597)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmOrderSummary"
        Me.Text = "Order Summary"
        Me.pnlGridContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
