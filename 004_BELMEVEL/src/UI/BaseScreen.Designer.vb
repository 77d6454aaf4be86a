Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseScreen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents pnlLeftContainer As System.Windows.Forms.Panel
    Friend WithEvents pnlSeparatorLine As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents imlFolderIcon As System.Windows.Forms.ImageList
    Friend WithEvents ButtonToggleFolders As System.Windows.Forms.Label
    Friend WithEvents ButtonTitle As Global.BELMEVEL.UI.Controls.AutosizeButton
    Public WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents ButtonClose As DORLEVIA.ButtonOfficeXP2
    Private WithEvents pnlBaseTop As System.Windows.Forms.Panel
    Friend WithEvents imlCross As System.Windows.Forms.ImageList
    Friend WithEvents imlLeftBarDate As System.Windows.Forms.ImageList
    Protected Friend WithEvents visualTipProviderBaseScreen As Skybound.VisualTips.VisualTipProvider
    Friend WithEvents pnlLeftDate As Global.System.Windows.Forms.Panel
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BaseScreen))
    Me.pnlLeftContainer = New System.Windows.Forms.Panel()
    Me.pnlSeparatorLine = New System.Windows.Forms.Panel()
    Me.imlFolderIcon = New System.Windows.Forms.ImageList(Me.components)
    Me.ButtonToggleFolders = New System.Windows.Forms.Label()
    Me.ButtonTitle = New Global.BELMEVEL.UI.Controls.AutosizeButton()
    Me.pnlTitle = New System.Windows.Forms.Panel()
    Me.ButtonClose = New DORLEVIA.ButtonOfficeXP2()
    Me.pnlBaseTop = New System.Windows.Forms.Panel()
    Me.imlCross = New System.Windows.Forms.ImageList(Me.components)
    Me.imlLeftBarDate = New System.Windows.Forms.ImageList(Me.components)
    Me.visualTipProviderBaseScreen = New Skybound.VisualTips.VisualTipProvider(Me.components)
    Me.pnlLeftDate = New System.Windows.Forms.Panel()
    Me.pnlLeftContainer.SuspendLayout()
    Me.pnlTitle.SuspendLayout()
    Me.pnlBaseTop.SuspendLayout()
    Me.SuspendLayout()
    '
    'pnlLeftContainer
    '
    Me.pnlLeftContainer.BackColor = System.Drawing.Color.Transparent
    Me.pnlLeftContainer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.pnlLeftContainer.Controls.Add(Me.pnlSeparatorLine)
    Me.pnlLeftContainer.Controls.Add(Me.ButtonToggleFolders)
    Me.pnlLeftContainer.Controls.Add(Me.ButtonTitle)
    Me.pnlLeftContainer.Controls.Add(Me.pnlTitle)
    Me.pnlLeftContainer.Controls.Add(Me.pnlBaseTop)
    Me.pnlLeftContainer.Controls.Add(Me.pnlLeftDate)
    Me.visualTipProviderBaseScreen.SetDescription(Me.pnlLeftContainer, Nothing)
    Me.pnlLeftContainer.Dock = System.Windows.Forms.DockStyle.Left
    Me.pnlLeftContainer.Location = New System.Drawing.Point(0, 0)
    Me.pnlLeftContainer.Name = "pnlLeftContainer"
    Me.visualTipProviderBaseScreen.SetShowVisualTip(Me.pnlLeftContainer, True)
    Me.pnlLeftContainer.Size = New System.Drawing.Size(191, 622)
    Me.pnlLeftContainer.TabIndex = 0
    '
    'pnlSeparatorLine
    '
    Me.pnlSeparatorLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
    Me.pnlSeparatorLine.Dock = System.Windows.Forms.DockStyle.Right
    Me.pnlSeparatorLine.Location = New System.Drawing.Point(187, 0)
    Me.pnlSeparatorLine.Name = "pnlSeparatorLine"
    Me.pnlSeparatorLine.Size = New System.Drawing.Size(4, 622)
    Me.pnlSeparatorLine.TabIndex = 87
    '
    'imlFolderIcon
    '
    Me.imlFolderIcon.ImageStream = CType(resources.GetObject("imlFolderIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlFolderIcon.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
    Me.imlFolderIcon.Images.SetKeyName(0, "LeftBarFolderToggle.bmp")
    '
    'ButtonToggleFolders
    '
    Me.ButtonToggleFolders.Cursor = System.Windows.Forms.Cursors.Hand
    Me.ButtonToggleFolders.Dock = System.Windows.Forms.DockStyle.Right
    Me.ButtonToggleFolders.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ButtonToggleFolders.ForeColor = System.Drawing.Color.White
    Me.ButtonToggleFolders.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ButtonToggleFolders.ImageIndex = 0
    Me.ButtonToggleFolders.ImageList = Me.imlFolderIcon
    Me.ButtonToggleFolders.Location = New System.Drawing.Point(169, 142)
    Me.ButtonToggleFolders.Name = "ButtonToggleFolders"
    Me.ButtonToggleFolders.Size = New System.Drawing.Size(22, 22)
    Me.ButtonToggleFolders.TabIndex = 90
    Me.visualTipProviderBaseScreen.SetVisualTipHeader(Me.ButtonToggleFolders, "")
    Me.visualTipProviderBaseScreen.SetVisualTipText(Me.ButtonToggleFolders, "Tools...")
    '
    'ButtonTitle
    '
    Me.ButtonTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ButtonTitle.AutosizeHeight = False
    Me.ButtonTitle.AutosizeWidth = True
    Me.ButtonTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
    Me.ButtonTitle.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
    Me.ButtonTitle.ForeColor = System.Drawing.Color.Black
    Me.ButtonTitle.Location = New System.Drawing.Point(53, 134)
    Me.ButtonTitle.Name = "ButtonTitle"
    Me.ButtonTitle.Size = New System.Drawing.Size(85, 31)
    Me.ButtonTitle.TabIndex = 89
    '
    'pnlTitle
    '
    Me.pnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
    Me.pnlTitle.Controls.Add(Me.ButtonClose)
    Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlTitle.Location = New System.Drawing.Point(0, 134)
    Me.pnlTitle.Name = "pnlTitle"
    Me.pnlTitle.Size = New System.Drawing.Size(191, 30)
    Me.pnlTitle.TabIndex = 85
    '
    'ButtonClose
    '
    Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ButtonClose.BackColor = System.Drawing.Color.Transparent
    Me.ButtonClose.ColorBorder = System.Drawing.Color.DimGray
    Me.ButtonClose.ColorFace = System.Drawing.Color.Gainsboro
    Me.ButtonClose.ColorHL = System.Drawing.Color.LightGray
    Me.ButtonClose.ColorShadow = System.Drawing.Color.DarkGray
    Me.ButtonClose.DrawFocusRect = False
    Me.ButtonClose.ImageAlign = DORLEVIA.ButtonOfficeXP2.ImageAlign.iaAboveLeft
    Me.ButtonClose.ImageIndex = 1
    Me.ButtonClose.ImageList = Me.imlCross
    Me.ButtonClose.Location = New System.Drawing.Point(151, 1)
    Me.ButtonClose.Name = "ButtonClose"
    Me.ButtonClose.Size = New System.Drawing.Size(40, 28)
    Me.ButtonClose.StateBorder = DORLEVIA.ButtonOfficeXP2.State.sNormal
    Me.ButtonClose.StateFace = DORLEVIA.ButtonOfficeXP2.State.sNormal
    Me.ButtonClose.TabIndex = 87
    '
    'pnlBaseTop
    '
    Me.pnlBaseTop.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
    Me.pnlBaseTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlBaseTop.Location = New System.Drawing.Point(0, 0)
    Me.pnlBaseTop.Name = "pnlBaseTop"
    Me.pnlBaseTop.Size = New System.Drawing.Size(191, 134)
    Me.pnlBaseTop.TabIndex = 91
    '
    'imlCross
    '
    Me.imlCross.ImageStream = CType(resources.GetObject("imlCross.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlCross.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
    Me.imlCross.Images.SetKeyName(0, "")
    Me.imlCross.Images.SetKeyName(1, "")
    '
    'imlLeftBarDate
    '
    Me.imlLeftBarDate.ImageStream = CType(resources.GetObject("imlLeftBarDate.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlLeftBarDate.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
    Me.imlLeftBarDate.Images.SetKeyName(0, "")
    '
    'visualTipProviderBaseScreen
    '
    '
    'pnlLeftDate
    '
    Me.pnlLeftDate.BackColor = System.Drawing.Color.Transparent
    Me.pnlLeftDate.BackgroundImage = Global.BELMEVEL.My.Resources.Resources.SB_LeftBarTopBackground
    Me.pnlLeftDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.pnlLeftDate.Location = New System.Drawing.Point(40, 294)
    Me.pnlLeftDate.Name = "pnlLeftDate"
    Me.pnlLeftDate.Size = New System.Drawing.Size(112, 233)
    Me.pnlLeftDate.TabIndex = 96
    '
    'BaseScreen
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(685, 622)
    Me.Controls.Add(Me.pnlLeftContainer)
    Me.Name = "BaseScreen"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.pnlLeftContainer.ResumeLayout(False)
    Me.pnlTitle.ResumeLayout(False)
    Me.pnlBaseTop.ResumeLayout(False)
    Me.ResumeLayout(False)

End Sub

End Class
End Namespace
