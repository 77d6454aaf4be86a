Partial Class frmDayBook
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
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
