Partial Friend Class frmDefaultLedgers
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
	End Sub
	Public WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents grd1 As GridExtensions.DataEntryGrid
#End Region
End Class
