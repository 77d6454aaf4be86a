Namespace UI

    Partial Class frmGallery
        Inherits BELMEVEL.UI.BaseScreen

        Friend WithEvents grd As DevExpress.XtraEditors.GroupControl
        Private WithEvents tmrA2 As System.Windows.Forms.Timer

        'Form overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Friend WithEvents pnlFill As System.Windows.Forms.Panel

        Friend WithEvents XpTaskBarBox1 As Dashboard.Windows.Forms.XPTaskBarBoxItem
        Friend WithEvents LeftScrollPanel As Dashboard.Windows.Forms.ScrollPanel
        Friend WithEvents XpTaskBarBox2 As Dashboard.Windows.Forms.XPCompanyDetails
        Friend WithEvents xpImportData As Dashboard.Windows.Forms.XPTaskBarBoxItem

        Friend WithEvents Panel1 As BELMEVEL.UI.Controls.MyList
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGallery))
            Me.pnlFill = New System.Windows.Forms.Panel
            Me.XpTaskBarBox1 = New Dashboard.Windows.Forms.XPTaskBarBoxItem
            Me.LeftScrollPanel = New Dashboard.Windows.Forms.ScrollPanel
            Me.xpImportData = New Dashboard.Windows.Forms.XPTaskBarBoxItem
            Me.XpTaskBarBox2 = New Dashboard.Windows.Forms.XPCompanyDetails
            Me.Panel1 = New BELMEVEL.UI.Controls.MyList
            Me.grd = New DevExpress.XtraEditors.GroupControl
            Me.Panel1.SuspendLayout()
            CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnlFill
            '
            Me.pnlFill.BackgroundImage = CType(resources.GetObject("pnlFill.BackgroundImage"), System.Drawing.Image)
            Me.pnlFill.Dock = System.Windows.Forms.DockStyle.Fill
            Me.pnlFill.Location = New System.Drawing.Point(0, 0)
            Me.pnlFill.Name = "pnlFill"
            Me.pnlFill.Size = New System.Drawing.Size(640, 381)
            Me.pnlFill.TabIndex = 3
            Me.pnlFill.Visible = False
            '
            'XpTaskBarBox1
            '
            Me.XpTaskBarBox1.Caption = "Add"
            Me.XpTaskBarBox1.ImageAdded = CType(resources.GetObject("XpTaskBarBox1.ImageAdded"), System.Drawing.Bitmap)
            Me.XpTaskBarBox1.ImageRemoved = CType(resources.GetObject("XpTaskBarBox1.ImageRemoved"), System.Drawing.Bitmap)
            Me.XpTaskBarBox1.Options = Dashboard.Windows.Forms.TaskItemOptions.None
            Me.XpTaskBarBox1.Style = Dashboard.Windows.Forms.GroupStyle.Office2003
            '
            'LeftScrollPanel
            '
            Me.LeftScrollPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.LeftScrollPanel.Location = New System.Drawing.Point(0, 88)
            Me.LeftScrollPanel.Name = "LeftScrollPanel"
            Me.LeftScrollPanel.Size = New System.Drawing.Size(150, 293)
            Me.LeftScrollPanel.TabIndex = 1
            '
            'xpImportData
            '
            Me.xpImportData.Caption = "Import Data"
            Me.xpImportData.ImageAdded = CType(resources.GetObject("xpImportData.ImageAdded"), System.Drawing.Bitmap)
            Me.xpImportData.ImageRemoved = CType(resources.GetObject("xpImportData.ImageRemoved"), System.Drawing.Bitmap)
            Me.xpImportData.Options = Dashboard.Windows.Forms.TaskItemOptions.None
            Me.xpImportData.Style = Dashboard.Windows.Forms.GroupStyle.Office2003
            '
            'XpTaskBarBox2
            '
            Me.XpTaskBarBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.XpTaskBarBox2.DataBindings = Nothing
            Me.XpTaskBarBox2.Location = New System.Drawing.Point(0, 0)
            Me.XpTaskBarBox2.Name = "XpTaskBarBox2"
            Me.XpTaskBarBox2.ChangeForeColor = False
            Me.XpTaskBarBox2.Size = New System.Drawing.Size(150, 88)
            Me.XpTaskBarBox2.TabIndex = 0
            '
            'Panel1
            '
            Me.Panel1.AutoScroll = True
            Me.Panel1.BackColor = System.Drawing.SystemColors.Control
            Me.Panel1.BandColor = System.Drawing.Color.Black
            Me.Panel1.BandHeight = 22
            Me.Panel1.Controls.Add(Me.LeftScrollPanel)
            Me.Panel1.Controls.Add(Me.XpTaskBarBox2)
            Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
            Me.Panel1.DockPadding.Left = 4
            Me.Panel1.DockPadding.Top = 4
            Me.Panel1.Name = "Panel1"
            Me.Panel1.OppositeBandColor = System.Drawing.Color.Black
            Me.Panel1.OppositeForeColor = System.Drawing.Color.Black
            Me.Panel1.Size = New System.Drawing.Size(150, 381)
            Me.Panel1.TabIndex = 4
            '
            'grd
            '
            Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
            Me.grd.Location = New System.Drawing.Point(150, 0)
            Me.grd.Name = "grd"
            Me.grd.Size = New System.Drawing.Size(490, 381)
            Me.grd.TabIndex = 5
            '
            'frmGallery
            '
            Me.BackColor = System.Drawing.SystemColors.Control
            Me.ClientSize = New System.Drawing.Size(640, 381)
            Me.Controls.Add(Me.grd)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.pnlFill)
            Me.Name = "frmGallery"
            Me.CurrentFeature = Nothing
            Me.Text = "Masters Gallery"
            Me.Panel1.ResumeLayout(False)
            CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
