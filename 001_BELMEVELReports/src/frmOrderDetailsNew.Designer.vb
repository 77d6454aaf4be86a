Imports Syncfusion.Windows.Forms.Grid
Imports GridExtensions
Imports BELMEVEL.Reports.Enumerators

Partial Class frmOrderDetails
#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl

    ' ''Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlGridContainer = New System.Windows.Forms.Panel()
        Me.grd = New GridExtensions.MyGridControl()
        Me.pnlGridContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Location = New System.Drawing.Point(16, 40)
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.Size = New System.Drawing.Size(712, 528)
        Me.pnlGridContainer.TabIndex = 0
        '
        'grd
        '
        Me.grd.ForeColor = System.Drawing.Color.Black
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(712, 528)
        Me.grd.TabIndex = 0
        '
        'frmOrderDetails
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(829, 597)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmOrderDetails"
        Me.pnlGridContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
