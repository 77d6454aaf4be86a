Partial Class frmPhysicalStockWorksheet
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
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridContainer.Name = "pnlGridContainer"
        '
        'frmStockSummaryNew
        '
        Me.ClientSize = New System.Drawing.Size(440, 285)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Name = "frmStockSummaryNew"
        Me.ResumeLayout(False)

    End Sub

End Class
