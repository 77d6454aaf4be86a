Partial Class frmBrand
    Inherits BELMEVEL.MasterBaseNew

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub
    'Required for Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents lblDescription As System.Windows.Forms.Label
    Private WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As GridExtensions.DataEntryGrid
    Private WithEvents txtBrand As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

End Class
