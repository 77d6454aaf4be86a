Option Strict On
Option Explicit On

Namespace UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseScreen2
    Inherits System.Windows.Forms.Form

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
Friend WithEvents ButtonTitle As Global.BELMEVEL.UI.Controls.AutosizeButton
    Public WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents ButtonClose As DORLEVIA.ButtonOfficeXP2
    Friend WithEvents imlCross As System.Windows.Forms.ImageList
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BaseScreen2))
    Me.components = New System.ComponentModel.Container()
    Me.pnlTitle = New System.Windows.Forms.Panel()
    Me.ButtonClose = New DORLEVIA.ButtonOfficeXP2()
    Me.ButtonTitle = New Global.BELMEVEL.UI.Controls.AutosizeButton()
    Me.imlCross = New System.Windows.Forms.ImageList(Me.components)
    Me.pnlTitle.SuspendLayout()
    Me.SuspendLayout()
    '
    'pnlTitle
    '
    Me.pnlTitle.BackColor = System.Drawing.Color.Gray
    Me.pnlTitle.Controls.Add(Me.ButtonClose)
    Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
    Me.pnlTitle.Name = "pnlTitle"
    Me.pnlTitle.Size = New System.Drawing.Size(392, 16)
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
    Me.ButtonClose.Location = New System.Drawing.Point(364, 0)
    Me.ButtonClose.Name = "ButtonClose"
    Me.ButtonClose.Size = New System.Drawing.Size(30, 16)
    Me.ButtonClose.StateBorder = DORLEVIA.ButtonOfficeXP2.State.sNormal
    Me.ButtonClose.StateFace = DORLEVIA.ButtonOfficeXP2.State.sNormal
    Me.ButtonClose.TabIndex = 87
    '
    'ButtonTitle
    '
    Me.ButtonTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ButtonTitle.AutosizeHeight = False
    Me.ButtonTitle.AutosizeWidth = True
    Me.ButtonTitle.BackColor = System.Drawing.Color.DimGray
    Me.ButtonTitle.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
    Me.ButtonTitle.ForeColor = System.Drawing.Color.White
    Me.ButtonTitle.Location = New System.Drawing.Point(7, 4)
    Me.ButtonTitle.Name = "ButtonTitle"
    Me.ButtonTitle.Size = New System.Drawing.Size(85, 27)
    Me.ButtonTitle.TabIndex = 89
    '
    'imlCross
    '
    Me.imlCross.ImageStream = CType(resources.GetObject("imlCross.ImageStream"), System.Windows.Forms.ImageListStreamer)
    Me.imlCross.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
    Me.imlCross.Images.SetKeyName(0, "")
    Me.imlCross.Images.SetKeyName(1, "")
    '
    'BaseScreen2
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(392, 365)
    Me.Controls.Add(Me.pnlTitle)
    Me.Controls.Add(Me.ButtonTitle)
    Me.Name = "BaseScreen2"
    Me.Text = "BaseScreen2"
    Me.pnlTitle.ResumeLayout(False)
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents ttBaseScreen As System.Windows.Forms.ToolTip

End Class
End Namespace
