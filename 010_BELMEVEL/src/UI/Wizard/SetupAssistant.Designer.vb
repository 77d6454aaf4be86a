Namespace UI.Wizard
Partial Class SetupAssistant
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SetupAssistant))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.GradientPanel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pnlLeftBar = New DevExpress.XtraEditors.PanelControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.ButtonNext = New DevExpress.XtraEditors.SimpleButton
        Me.ButtonBack = New DevExpress.XtraEditors.SimpleButton
        Me.pnlFill = New System.Windows.Forms.Panel
        Me.lblPageTitle = New DevExpress.XtraEditors.LabelControl
        Me.SaveFileDialog1 = New Vista_Api.SaveFileDialog
        CType(Me.GradientPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanel1.SuspendLayout()
        CType(Me.pnlLeftBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeftBar.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlFill.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Size = New System.Drawing.Size(620, 1)
        Me.pnlTop.TabIndex = 7
        '
        'GradientPanel1
        '
        Me.GradientPanel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.GradientPanel1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GradientPanel1.Appearance.Options.UseBackColor = True
        Me.GradientPanel1.Controls.Add(Me.LabelControl9)
        Me.GradientPanel1.Controls.Add(Me.LabelControl7)
        Me.GradientPanel1.Controls.Add(Me.LabelControl6)
        Me.GradientPanel1.Controls.Add(Me.LabelControl5)
        Me.GradientPanel1.Controls.Add(Me.LabelControl4)
        Me.GradientPanel1.Controls.Add(Me.LabelControl3)
        Me.GradientPanel1.Controls.Add(Me.LabelControl2)
        Me.GradientPanel1.Controls.Add(Me.LabelControl1)
        Me.GradientPanel1.Location = New System.Drawing.Point(106, 1)
        Me.GradientPanel1.Name = "GradientPanel1"
        Me.GradientPanel1.Size = New System.Drawing.Size(513, 61)
        Me.GradientPanel1.TabIndex = 8
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(455, 41)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl9.TabIndex = 18
        Me.LabelControl9.Text = "Help"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(420, 41)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl7.TabIndex = 16
        Me.LabelControl7.Text = "File "
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(80, 23)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Here is a few things you should do"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(301, 23)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = " Setup your personal details"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(80, 41)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl4.TabIndex = 13
        Me.LabelControl4.Text = "and your company"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(278, 23)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl3.TabIndex = 12
        Me.LabelControl3.Text = " to"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(80, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(276, 13)
        Me.LabelControl2.TabIndex = 11
        Me.LabelControl2.Text = "Welcome to BELMEVEL Accounting, the easy way to get started in less"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(68, 17)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Getting"
        '
        'pnlLeftBar
        '
        Me.pnlLeftBar.Controls.Add(Me.PictureBox1)
        Me.pnlLeftBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeftBar.Location = New System.Drawing.Point(0, 1)
        Me.pnlLeftBar.Name = "pnlLeftBar"
        Me.pnlLeftBar.Size = New System.Drawing.Size(100, 409)
        Me.pnlLeftBar.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 405)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Panel1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.Controls.Add(Me.ButtonNext)
        Me.Panel1.Controls.Add(Me.ButtonBack)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 374)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(620, 36)
        Me.Panel1.TabIndex = 10
        '
        'ButtonNext
        '
        Me.ButtonNext.Location = New System.Drawing.Point(387, 5)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(168, 25)
        Me.ButtonNext.TabIndex = 2
        Me.ButtonNext.Text = " Next > "
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(300, 5)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(81, 25)
        Me.ButtonBack.TabIndex = 1
        Me.ButtonBack.Text = "Back"
        '
        'pnlFill
        '
        Me.pnlFill.Controls.Add(Me.lblPageTitle)
        Me.pnlFill.Location = New System.Drawing.Point(118, 74)
        Me.pnlFill.Name = "pnlFill"
        Me.pnlFill.Size = New System.Drawing.Size(640, 500)
        Me.pnlFill.TabIndex = 11
        '
        'lblPageTitle
        '
        Me.lblPageTitle.Appearance.ForeColor = System.Drawing.Color.Plum
        Me.lblPageTitle.Location = New System.Drawing.Point(12, 12)
        Me.lblPageTitle.Name = "lblPageTitle"
        Me.lblPageTitle.Size = New System.Drawing.Size(80, 13)
        Me.lblPageTitle.TabIndex = 0
        Me.lblPageTitle.Text = "Welcome Page"
        Me.lblPageTitle.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = Nothing
        Me.SaveFileDialog1.AutoUpgradeEnabled = True
        '
        'SetupAssistant
        '
        Me.ClientSize = New System.Drawing.Size(770, 610)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlFill)
        Me.Controls.Add(Me.GradientPanel1)
        Me.Controls.Add(Me.pnlLeftBar)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "SetupAssistant"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Belmevel Accounting - Setup "
        CType(Me.GradientPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanel1.ResumeLayout(False)
        CType(Me.pnlLeftBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeftBar.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlFill.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents GradientPanel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlLeftBar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlFill As System.Windows.Forms.Panel
    Friend WithEvents lblPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveFileDialog1 As Vista_Api.SaveFileDialog
    Friend WithEvents ButtonNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl

End Class
End Namespace
