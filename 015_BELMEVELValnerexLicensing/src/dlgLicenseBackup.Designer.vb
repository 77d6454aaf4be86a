<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgLicenseBackup
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.TextBox1 = New Landevel.UI.XpTextBox2
        Me.Button1 = New Landevel.UI.XpButton2
        Me.Button2 = New Landevel.UI.XpButton2
        Me.Button3 = New Landevel.UI.XpButton2
        Me.cmdClose = New Landevel.UI.XpButton2
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(40, 72)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(416, 160)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(256, 24)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Check: What is the current state of our license?"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(40, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(256, 24)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Backup: What is our current license?"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(310, 8)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(146, 24)
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Restore"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(310, 40)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(146, 24)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Close"
        '
        'dlgLicenseBackup
        '
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(496, 242)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "dlgLicenseBackup"
        Me.Text = "License Backup Copies"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextBox1 As Landevel.UI.XpTextBox2
    Friend WithEvents Button1 As Landevel.UI.XpButton2
    Friend WithEvents Button2 As Landevel.UI.XpButton2
    Friend WithEvents Button3 As Landevel.UI.XpButton2
    Friend WithEvents cmdClose As Landevel.UI.XpButton2
End Class
