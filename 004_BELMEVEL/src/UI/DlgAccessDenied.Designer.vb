Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgAccessDenied
    Inherits BELMEVEL.UI.BaseDialogs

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As Landevel.UI.XpButton
    Friend WithEvents ButtonRequest As Landevel.UI.XpButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DlgAccessDenied))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonOK = New Landevel.UI.XpButton
        Me.ButtonRequest = New Landevel.UI.XpButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(64, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 40)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "You do not have permissions to use this option.  To assign permissions to your us" & _
            "ers contact your System Administrator."
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ButtonOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonOK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonOK.ButtonShape = Landevel.UI.XpButton.ButtonTypes.Rounded
        Me.ButtonOK.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ButtonOK.GradientType = Landevel.UI.XpButton.GradientTypes.Linear
        Me.ButtonOK.HighlightColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ButtonOK.HighlightColorEnd = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ButtonOK.Location = New System.Drawing.Point(265, 114)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.PressColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ButtonOK.PressColorEnd = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ButtonOK.Size = New System.Drawing.Size(123, 27)
        Me.ButtonOK.TabIndex = 3
        Me.ButtonOK.Text = "OK"
        '
        'ButtonRequest
        '
        Me.ButtonRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRequest.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ButtonRequest.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonRequest.BorderColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonRequest.ButtonShape = Landevel.UI.XpButton.ButtonTypes.Rounded
        Me.ButtonRequest.Font = New System.Drawing.Font("Verdana", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRequest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ButtonRequest.GradientType = Landevel.UI.XpButton.GradientTypes.Linear
        Me.ButtonRequest.HighlightColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.ButtonRequest.HighlightColorEnd = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(249, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ButtonRequest.Location = New System.Drawing.Point(13, 114)
        Me.ButtonRequest.Name = "ButtonRequest"
        Me.ButtonRequest.PressColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ButtonRequest.PressColorEnd = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ButtonRequest.Size = New System.Drawing.Size(110, 27)
        Me.ButtonRequest.TabIndex = 4
        Me.ButtonRequest.Text = "Request Rights"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'DlgAccessDenied
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 149)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ButtonRequest)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.Label1)
        Me.Name = "DlgAccessDenied"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.ButtonOK, 0)
        Me.Controls.SetChildIndex(Me.ButtonRequest, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
