Partial Class frmReceiptAndPayment
    Inherits BaseReports

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents Label101 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
    Public WithEvents grdGT As GridExtensions.MyGridControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReceiptAndPayment))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label101 = New System.Windows.Forms.Label
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Label101
        '
        Me.Label101.AccessibleDescription = resources.GetString("Label101.AccessibleDescription")
        Me.Label101.AccessibleName = resources.GetString("Label101.AccessibleName")
        Me.Label101.Anchor = CType(resources.GetObject("Label101.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label101.AutoSize = CType(resources.GetObject("Label101.AutoSize"), Boolean)
        Me.Label101.Dock = CType(resources.GetObject("Label101.Dock"), System.Windows.Forms.DockStyle)
        Me.Label101.Enabled = CType(resources.GetObject("Label101.Enabled"), Boolean)
        Me.Label101.Font = CType(resources.GetObject("Label101.Font"), System.Drawing.Font)
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Image = CType(resources.GetObject("Label101.Image"), System.Drawing.Image)
        Me.Label101.ImageAlign = CType(resources.GetObject("Label101.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label101.ImageIndex = CType(resources.GetObject("Label101.ImageIndex"), Integer)
        Me.Label101.ImeMode = CType(resources.GetObject("Label101.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label101.Location = CType(resources.GetObject("Label101.Location"), System.Drawing.Point)
        Me.Label101.Name = "Label101"
        Me.Label101.RightToLeft = CType(resources.GetObject("Label101.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label101.Size = CType(resources.GetObject("Label101.Size"), System.Drawing.Size)
        Me.Label101.TabIndex = CType(resources.GetObject("Label101.TabIndex"), Integer)
        Me.Label101.Text = resources.GetString("Label101.Text")
        Me.Label101.TextAlign = CType(resources.GetObject("Label101.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label101.Visible = CType(resources.GetObject("Label101.Visible"), Boolean)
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
        'frmReceiptAndPayment
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.Controls.Add(Me.Label101)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.Name = "frmReceiptAndPayment"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
End Class
