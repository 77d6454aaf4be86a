Namespace UI
Partial Class frmHomePage
    Inherits System.Windows.Forms.Form

    Private WithEvents tmrA2 As System.Windows.Forms.Timer
    Friend WithEvents BackgroundHomePageWorker As System.ComponentModel.BackgroundWorker
    Private WithEvents tmrB4 As System.Windows.Forms.Timer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    End Sub

End Class
End Namespace
