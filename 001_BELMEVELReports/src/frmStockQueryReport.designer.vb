Partial Class frmStockQueryReport
    Inherits BELMEVEL.Reports.BaseReports

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Grd As GridExtensions.MyGridControl
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrdItemOfSameGroup As GridExtensions.MyGridControl
    Friend WithEvents Grdgdwnbtdet As GridExtensions.MyGridControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub

End Class
