<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnarRegister
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.pnlGridContainer = New System.Windows.Forms.Panel
		Me.pnlGridContainer.SuspendLayout()
		Me.SuspendLayout()
		Me.pnlGridContainer.Dock = System.Windows.Forms.DockStyle.Top
		Me.pnlGridContainer.Name = "pnlGridContainer"
		Me.pnlGridContainer.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
	Public WithEvents grd As GridExtensions.MyGridControl
	Friend WithEvents grdGT As GridExtensions.MyGridControl
#End Region
End Class
