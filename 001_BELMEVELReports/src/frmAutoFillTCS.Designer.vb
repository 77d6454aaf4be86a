Partial Public Class frmAutoFillTCS
    Inherits BELMEVEL.Transaction.BaseDialog

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblChallanDetails As System.Windows.Forms.Label
    Friend WithEvents lblBankChallanNo As System.Windows.Forms.Label
    Friend WithEvents lblChallanDate As System.Windows.Forms.Label
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents txtBankChallanNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblBSRCode As System.Windows.Forms.Label
    Friend WithEvents txtBankName As Landevel.UI.XpTextBoxFilter
    Friend WithEvents txtBSRCode As Landevel.UI.XpTextBoxFilter
    Friend WithEvents dtpChallanDate As BELMEVEL.UI.Controls.TallyDateBlank

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

End Class
