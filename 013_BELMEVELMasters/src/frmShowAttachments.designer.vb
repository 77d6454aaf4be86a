<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShowAttachments
    Inherits BaseDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmShowAttachments))
        Me.picImage = New System.Windows.Forms.PictureBox
        Me.fpnlAttachments = New System.Windows.Forms.FlowLayoutPanel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lnkAttachments = New System.Windows.Forms.LinkLabel
        Me.lblseparator = New System.Windows.Forms.Label
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.cmdOK = New Landevel.UI.XpButton2
        Me.SuspendLayout()
        '
        'picImage
        '
        Me.picImage.Image = CType(resources.GetObject("picImage.Image"), System.Drawing.Image)
        Me.picImage.Location = New System.Drawing.Point(3, 6)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(24, 23)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picImage.TabIndex = 1
        Me.picImage.TabStop = False
        '
        'fpnlAttachments
        '
        Me.fpnlAttachments.AutoScroll = True
        Me.fpnlAttachments.BackColor = System.Drawing.Color.White
        Me.fpnlAttachments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fpnlAttachments.Location = New System.Drawing.Point(18, 65)
        Me.fpnlAttachments.Name = "fpnlAttachments"
        Me.fpnlAttachments.Padding = New System.Windows.Forms.Padding(1, 2, 0, 0)
        Me.fpnlAttachments.Size = New System.Drawing.Size(362, 220)
        Me.fpnlAttachments.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(107, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(31, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(173, 27)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Attachments"
        '
        'lnkAttachments
        '
        Me.lnkAttachments.AutoSize = True
        Me.lnkAttachments.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.lnkAttachments.LinkColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(107, Byte), Integer))
        Me.lnkAttachments.Location = New System.Drawing.Point(7, 293)
        Me.lnkAttachments.Name = "lnkAttachments"
        Me.lnkAttachments.Size = New System.Drawing.Size(130, 15)
        Me.lnkAttachments.TabIndex = 23
        Me.lnkAttachments.TabStop = True
        Me.lnkAttachments.Text = "View Current Attachments"
        '
        'lblseparator
        '
        Me.lblseparator.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblseparator.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblseparator.Location = New System.Drawing.Point(0, 0)
        Me.lblseparator.Name = "lblseparator"
        Me.lblseparator.Size = New System.Drawing.Size(770, 1)
        Me.lblseparator.TabIndex = 25
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 366)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(770, 45)
        Me.pnlFooter.TabIndex = 26
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(686, 327)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(72, 25)
        Me.cmdOK.TabIndex = 54
        Me.cmdOK.Text = "OK"
        Me.cmdOK.TextLeft = True
        '
        'frmShowAttachments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(770, 411)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.lblseparator)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.fpnlAttachments)
        Me.Controls.Add(Me.lnkAttachments)
        Me.Name = "frmShowAttachments"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Current Attachments"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents fpnlAttachments As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lnkAttachments As System.Windows.Forms.LinkLabel
    Friend WithEvents lblseparator As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As Landevel.UI.XpButton2
End Class
