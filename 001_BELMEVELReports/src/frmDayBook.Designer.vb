Partial Class frmDayBook
#Region "Windows Form Designer generated code "
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlGridContainer = New System.Windows.Forms.Panel
        Me.grd = New GridExtensions.MyGridControl
        Me.grdGT = New GridExtensions.MyGridControl
        Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGT.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdGT.Height = 24
        Me.pnlGridContainer.Controls.Add(Me.grd)
        Me.pnlGridContainer.Controls.Add(Me.grdGT)
        Me.Controls.Add(Me.pnlGridContainer)
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Text = "Day Book"
    End Sub
	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Public WithEvents grd As GridExtensions.MyGridControl
	Friend WithEvents lblTransactionHistoryTip As System.Windows.Forms.Label
	Friend WithEvents lblPrintAllVouchers As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAcceptAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAcceptOne As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grdGT As GridExtensions.MyGridControl
#End Region
End Class
