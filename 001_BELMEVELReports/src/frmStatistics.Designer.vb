Partial Class frmStatistics
    Inherits BaseReports

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    Friend WithEvents grdGT As GridExtensions.MyGridControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmStatistics))
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grdGT = New GridExtensions.MyGridControl
        Me.grd = New GridExtensions.MyGridControl
        Me.pnlGridContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlGridContainer
        '
        Me.pnlGridContainer.AccessibleDescription = resources.GetString("pnlGridContainer.AccessibleDescription")
        Me.pnlGridContainer.AccessibleName = resources.GetString("pnlGridContainer.AccessibleName")
        Me.pnlGridContainer.Anchor = CType(resources.GetObject("pnlGridContainer.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pnlGridContainer.AutoScroll = CType(resources.GetObject("pnlGridContainer.AutoScroll"), Boolean)
        Me.pnlGridContainer.AutoScrollMargin = CType(resources.GetObject("pnlGridContainer.AutoScrollMargin"), System.Drawing.Size)
        Me.pnlGridContainer.AutoScrollMinSize = CType(resources.GetObject("pnlGridContainer.AutoScrollMinSize"), System.Drawing.Size)
        Me.pnlGridContainer.BackgroundImage = CType(resources.GetObject("pnlGridContainer.BackgroundImage"), System.Drawing.Image)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Dock = CType(resources.GetObject("pnlGridContainer.Dock"), System.Windows.Forms.DockStyle)
        Me.pnlGridContainer.Enabled = CType(resources.GetObject("pnlGridContainer.Enabled"), Boolean)
        Me.pnlGridContainer.Font = CType(resources.GetObject("pnlGridContainer.Font"), System.Drawing.Font)
        Me.pnlGridContainer.ImeMode = CType(resources.GetObject("pnlGridContainer.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pnlGridContainer.Location = CType(resources.GetObject("pnlGridContainer.Location"), System.Drawing.Point)
        Me.pnlGridContainer.Name = "pnlGridContainer"
        Me.pnlGridContainer.RightToLeft = CType(resources.GetObject("pnlGridContainer.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pnlGridContainer.Size = CType(resources.GetObject("pnlGridContainer.Size"), System.Drawing.Size)
        Me.pnlGridContainer.TabIndex = CType(resources.GetObject("pnlGridContainer.TabIndex"), Integer)
        Me.pnlGridContainer.Text = resources.GetString("pnlGridContainer.Text")
        Me.pnlGridContainer.Visible = CType(resources.GetObject("pnlGridContainer.Visible"), Boolean)
        '
        'grdGT
        '
        Me.grdGT.AccessibleDescription = resources.GetString("grdGT.AccessibleDescription")
        Me.grdGT.AccessibleName = resources.GetString("grdGT.AccessibleName")
        Me.grdGT.Anchor = CType(resources.GetObject("grdGT.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grdGT.Dock = CType(resources.GetObject("grdGT.Dock"), System.Windows.Forms.DockStyle)
        Me.grdGT.Enabled = CType(resources.GetObject("grdGT.Enabled"), Boolean)
        Me.grdGT.Font = CType(resources.GetObject("grdGT.Font"), System.Drawing.Font)
        Me.grdGT.ImeMode = CType(resources.GetObject("grdGT.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grdGT.Location = CType(resources.GetObject("grdGT.Location"), System.Drawing.Point)
        Me.grdGT.Name = "grdGT"
        Me.grdGT.RightToLeft = CType(resources.GetObject("grdGT.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grdGT.Size = CType(resources.GetObject("grdGT.Size"), System.Drawing.Size)
        Me.grdGT.TabIndex = CType(resources.GetObject("grdGT.TabIndex"), Integer)
        Me.grdGT.Text = resources.GetString("grdGT.Text")
        Me.grdGT.Visible = CType(resources.GetObject("grdGT.Visible"), Boolean)
        '
        'grd
        '
        Me.grd.AccessibleDescription = resources.GetString("grd.AccessibleDescription")
        Me.grd.AccessibleName = resources.GetString("grd.AccessibleName")
        Me.grd.Anchor = CType(resources.GetObject("grd.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grd.Dock = CType(resources.GetObject("grd.Dock"), System.Windows.Forms.DockStyle)
        Me.grd.Enabled = CType(resources.GetObject("grd.Enabled"), Boolean)
        Me.grd.Font = CType(resources.GetObject("grd.Font"), System.Drawing.Font)
        Me.grd.ImeMode = CType(resources.GetObject("grd.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grd.Location = CType(resources.GetObject("grd.Location"), System.Drawing.Point)
        Me.grd.Name = "grd"
        Me.grd.RightToLeft = CType(resources.GetObject("grd.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grd.Size = CType(resources.GetObject("grd.Size"), System.Drawing.Size)
        Me.grd.TabIndex = CType(resources.GetObject("grd.TabIndex"), Integer)
        Me.grd.Text = resources.GetString("grd.Text")
        Me.grd.Visible = CType(resources.GetObject("grd.Visible"), Boolean)
        '
        'frmStatistics
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.Name = "frmStatistics"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.pnlGridContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
