Partial Class frmSerialNo
    Inherits BaseDialog2

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.AutoGenerateSerialNumbersMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.grd = New GridExtensions.DataEntryGrid
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.AutoGenerateSerialNumbersMenuItem.Name = "AutoGenerateSerialNumbersMenuItem"
        Me.AutoGenerateSerialNumbersMenuItem.Text = "Auto Generate Serial Numbers"
        Me.ToolStripDropDownButton1.DropDownItems.Add(Me.AutoGenerateSerialNumbersMenuItem)
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "Tools"
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Text = "Help"
        Me.ToolStrip1.Items.Add(Me.ToolStripDropDownButton1)
        Me.ToolStrip1.Items.Add(Me.HelpToolStripButton)
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'grd: the serial numbers
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        '
        'frmSerialNo
        '
        Me.ClientSize = New System.Drawing.Size(400, 320)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmSerialNo"
        Me.Text = "Serial Numbers"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents AutoGenerateSerialNumbersMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
End Class
