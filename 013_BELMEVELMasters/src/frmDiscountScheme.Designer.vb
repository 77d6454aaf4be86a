Partial Class frmDiscountScheme
    Inherits BELMEVEL.MasterBaseNew

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub
    'Required for Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents tbMain As System.Windows.Forms.TableLayoutPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

End Class
