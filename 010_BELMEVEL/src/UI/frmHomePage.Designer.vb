Namespace UI
Partial Class frmHomePage
    Inherits System.Windows.Forms.Form

    Private WithEvents tmrA2 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundHomePageWorker As System.ComponentModel.BackgroundWorker
    Private WithEvents tmrB4 As System.Windows.Forms.Timer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lnkCustomize As System.Windows.Forms.LinkLabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlLeftBar As System.Windows.Forms.Panel
    Friend WithEvents pnlCustomize As System.Windows.Forms.Panel
    Friend WithEvents pnlTopBar As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCurrentPeriod As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cboView As Landevel.UI.XpComboBox
    Friend WithEvents XpTaskBarBox1 As Dashboard.Windows.Forms.XPTaskBarBox
    Friend WithEvents LinkLabelX1 As CustomControls.LinkLabelX
    Friend WithEvents wb As DORLEVIA.WebBrowserWrapper
    Friend WithEvents lnkChangeUser As CustomControls.LinkLabelX
    Friend WithEvents lnkTaskView As CustomControls.LinkLabelX
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblLastEntry As System.Windows.Forms.Label
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents lnkRefresh As System.Windows.Forms.LinkLabel
    Friend WithEvents xpCommonTasks As Dashboard.Windows.Forms.XPTaskBarBoxItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tmrA2 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrB4 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundHomePageWorker = New System.ComponentModel.BackgroundWorker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTopBar = New System.Windows.Forms.Panel
        Me.lblCurrentPeriod = New System.Windows.Forms.Label
        Me.lblPeriod = New System.Windows.Forms.Label
        Me.lblLastEntry = New System.Windows.Forms.Label
        Me.lnkRefresh = New System.Windows.Forms.LinkLabel
        Me.cboView = New Landevel.UI.XpComboBox
        Me.pnlLeftBar = New System.Windows.Forms.Panel
        Me.xpCommonTasks = New Dashboard.Windows.Forms.XPTaskBarBoxItem
        Me.lblWait = New System.Windows.Forms.Label
        Me.wb = New DORLEVIA.WebBrowserWrapper
        Me.pnlTopBar.SuspendLayout()
        Me.pnlLeftBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTopBar
        '
        Me.pnlTopBar.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCurrentPeriod, Me.lblPeriod, Me.lblLastEntry, Me.lnkRefresh, Me.cboView})
        Me.pnlTopBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopBar.Height = 56
        Me.pnlTopBar.Name = "pnlTopBar"
        Me.lblCurrentPeriod.AutoSize = True
        Me.lblCurrentPeriod.Location = New System.Drawing.Point(8, 8)
        Me.lblCurrentPeriod.Name = "lblCurrentPeriod"
        Me.lblCurrentPeriod.Text = "Current Period:"
        Me.lblPeriod.AutoSize = True
        Me.lblPeriod.Location = New System.Drawing.Point(110, 8)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblLastEntry.AutoSize = True
        Me.lblLastEntry.Location = New System.Drawing.Point(8, 32)
        Me.lblLastEntry.Name = "lblLastEntry"
        Me.lnkRefresh.AutoSize = True
        Me.lnkRefresh.Location = New System.Drawing.Point(420, 8)
        Me.lnkRefresh.Name = "lnkRefresh"
        Me.lnkRefresh.Text = "Refresh"
        Me.cboView.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboView.Location = New System.Drawing.Point(480, 4)
        Me.cboView.Name = "cboView"
        Me.cboView.Width = 160
        '
        'pnlLeftBar
        '
        Me.pnlLeftBar.Controls.Add(Me.xpCommonTasks)
        Me.pnlLeftBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeftBar.Width = 200
        Me.pnlLeftBar.Name = "pnlLeftBar"
        Me.xpCommonTasks.Caption = "Common Tasks"
        Me.xpCommonTasks.Dock = System.Windows.Forms.DockStyle.Top
        Me.xpCommonTasks.Height = 110
        Me.xpCommonTasks.Name = "xpCommonTasks"
        '
        'lblWait
        '
        Me.lblWait.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Text = "Please wait..."
        Me.lblWait.Visible = False
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Name = "wb"
        '
        'frmHomePage
        '
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.pnlLeftBar)
        Me.Controls.Add(Me.pnlTopBar)
        Me.Name = "frmHomePage"
        Me.Text = "Home Page"
        Me.pnlTopBar.ResumeLayout(False)
        Me.pnlTopBar.PerformLayout()
        Me.pnlLeftBar.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
