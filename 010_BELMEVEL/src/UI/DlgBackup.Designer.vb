Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgBackup
    Inherits BELMEVEL.XtraBaseDialogs

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents lblBytes As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonBackup As Landevel.UI.XpButton2
    Friend WithEvents ButtonDontBackup As Landevel.UI.XpButton2
    Friend WithEvents ButtonOptions As Landevel.UI.XpButton2
    Friend WithEvents ButtonCancel As Landevel.UI.XpButton2

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBytes = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ButtonBackup = New Landevel.UI.XpButton2
        Me.ButtonDontBackup = New Landevel.UI.XpButton2
        Me.ButtonOptions = New Landevel.UI.XpButton2
        Me.ButtonCancel = New Landevel.UI.XpButton2
        Me.SuspendLayout()
        '
        'lblBytes
        '
        Me.lblBytes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBytes.BackColor = System.Drawing.Color.Transparent
        Me.lblBytes.Location = New System.Drawing.Point(120, 0)
        Me.lblBytes.Name = "lblBytes"
        Me.lblBytes.Size = New System.Drawing.Size(169, 16)
        Me.lblBytes.TabIndex = 10
        Me.lblBytes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(128, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cancel"
        '
        'ButtonBackup
        '
        Me.ButtonBackup.Location = New System.Drawing.Point(3, 16)
        Me.ButtonBackup.Name = "ButtonBackup"
        Me.ButtonBackup.Size = New System.Drawing.Size(88, 22)
        Me.ButtonBackup.TabIndex = 2
        Me.ButtonBackup.Text = "&Backup Now"
        Me.ButtonBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonDontBackup
        '
        Me.ButtonDontBackup.Location = New System.Drawing.Point(93, 16)
        Me.ButtonDontBackup.Name = "ButtonDontBackup"
        Me.ButtonDontBackup.Size = New System.Drawing.Size(88, 22)
        Me.ButtonDontBackup.TabIndex = 7
        Me.ButtonDontBackup.Text = "D&on't Backup"
        Me.ButtonDontBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonOptions
        '
        Me.ButtonOptions.Location = New System.Drawing.Point(183, 16)
        Me.ButtonOptions.Name = "ButtonOptions"
        Me.ButtonOptions.Size = New System.Drawing.Size(120, 22)
        Me.ButtonOptions.TabIndex = 8
        Me.ButtonOptions.Text = "Backup O&ptions"
        Me.ButtonOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(305, 16)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(63, 22)
        Me.ButtonCancel.TabIndex = 9
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DlgBackup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 48)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOptions)
        Me.Controls.Add(Me.ButtonDontBackup)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonBackup)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblBytes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "DlgBackup"
        Me.ShowInTaskbar = False
        Me.Text = "Backup Data"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
