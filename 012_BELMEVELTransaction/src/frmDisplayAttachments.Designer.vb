<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayAttachments
    Inherits BaseDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.components = New System.ComponentModel.Container()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.fpnlAttachments = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lnkAttachments = New System.Windows.Forms.LinkLabel()
        Me.lblseparator = New System.Windows.Forms.Label()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.cmdOK = New Landevel.UI.XpButton2()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picImage
        '
        Me.picImage.Image = Global.BELMEVEL.Transaction.My.Resources.Resources_Emotion.discuss_help
        Me.picImage.Location = New System.Drawing.Point(22, 52)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(16, 16)
        Me.picImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImage.TabIndex = 0
        Me.picImage.TabStop = False
        '
        'fpnlAttachments
        '
        Me.fpnlAttachments.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fpnlAttachments.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.fpnlAttachments.Location = New System.Drawing.Point(44, 63)
        Me.fpnlAttachments.Name = "fpnlAttachments"
        Me.fpnlAttachments.Size = New System.Drawing.Size(424, 276)
        Me.fpnlAttachments.TabIndex = 2
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Location = New System.Drawing.Point(46, 51)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(301, 13)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Following are the list of Attachments of this Voucher. To open a Attachment click" & _
            " "
        '
        'lnkAttachments
        '
        Me.lnkAttachments.AutoSize = True
        Me.lnkAttachments.BackColor = System.Drawing.Color.Transparent
        Me.lnkAttachments.Location = New System.Drawing.Point(344, 51)
        Me.lnkAttachments.Name = "lnkAttachments"
        Me.lnkAttachments.Size = New System.Drawing.Size(41, 13)
        Me.lnkAttachments.TabIndex = 4
        Me.lnkAttachments.TabStop = True
        Me.lnkAttachments.Text = "on Text"
        '
        'lblseparator
        '
        Me.lblseparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.lblseparator.Location = New System.Drawing.Point(20, 43)
        Me.lblseparator.Name = "lblseparator"
        Me.lblseparator.Size = New System.Drawing.Size(476, 2)
        Me.lblseparator.TabIndex = 7
        '
        'pnlFooter
        '
        Me.pnlFooter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.pnlFooter.Location = New System.Drawing.Point(-7, 346)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(528, 57)
        Me.pnlFooter.TabIndex = 6
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdOK.Location = New System.Drawing.Point(413, 362)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 25)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "&Close"
        '
        'frmDisplayAttachments
        '
        Me.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClientSize = New System.Drawing.Size(510, 399)
        Me.Controls.Add(Me.picImage)
        Me.Controls.Add(Me.lblseparator)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.lnkAttachments)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.fpnlAttachments)
        Me.Controls.Add(Me.cmdOK)
        Me.Image = Global.BELMEVEL.Transaction.My.Resources.Resources_Emotion.Attachment
        Me.MinimumSize = New System.Drawing.Size(250, 300)
        Me.Name = "frmDisplayAttachments"
        Me.Text = "Voucher Attachments"
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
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
