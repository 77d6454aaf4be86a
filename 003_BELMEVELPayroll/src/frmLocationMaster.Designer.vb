<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocationMaster
    Inherits MasterBaseNew

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtName = New Landevel.UI.XpTextBoxFilter2
        Me.LblName = New System.Windows.Forms.Label
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtName
        '
        Me.TxtName.BackColor = System.Drawing.Color.White
        Me.TxtName.CurrentAutoCompleteList = Nothing
        Me.TxtName.EditValue = ""
        Me.TxtName.Location = New System.Drawing.Point(99, 12)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.RestrictSpace = False
        Me.TxtName.Size = New System.Drawing.Size(199, 22)
        Me.TxtName.TabIndex = 61
        '
        'LblName
        '
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.Location = New System.Drawing.Point(62, 15)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(33, 13)
        Me.LblName.TabIndex = 120
        Me.LblName.Text = "Name"
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.Transparent
        Me.PanelMain.Controls.Add(Me.TxtName)
        Me.PanelMain.Controls.Add(Me.LblName)
        Me.PanelMain.Location = New System.Drawing.Point(7, 5)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(344, 45)
        Me.PanelMain.TabIndex = 0
        '
        'frmLocationMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 159)
        Me.Controls.Add(Me.PanelMain)
        Me.Name = "frmLocationMaster"
        Me.ShowInTaskbar = False
        Me.Text = "Location Master"
        Me.Controls.SetChildIndex(Me.PanelMain, 0)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
End Class
