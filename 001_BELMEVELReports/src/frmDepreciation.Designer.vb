<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDepreciation
    Inherits BaseReports

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Height = 24
        Me.Panel1.Controls.Add(Me.grd)
        Me.Panel1.Controls.Add(Me.grdGT)
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        '
        'frmDepreciation
        '
        Me.AllowDrop = True
        Me.AllowDragDrop = True
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmDepreciation"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents grd As GridExtensions.MyGridControl
    Public WithEvents grdGT As GridExtensions.MyGridControl
End Class
