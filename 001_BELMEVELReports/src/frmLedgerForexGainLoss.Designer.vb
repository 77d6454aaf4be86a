Partial Class frmLedgerForexGainLoss

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlGridContainer = New System.Windows.Forms.Panel()
        Me.pnlGridContainer.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.Name = "pnlGridContainer"
        '
        'frmLedgerForexGainLoss
        '
        Me.ClientSize = New System.Drawing.Size(392, 358)
        Me.Name = "frmLedgerForexGainLoss"
        Me.pnlGridContainer.ResumeLayout(False)

    End Sub

End Class
