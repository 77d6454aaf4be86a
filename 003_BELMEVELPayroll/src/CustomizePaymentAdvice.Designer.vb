<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomizePaymentAdvice
    Inherits BaseCustomizeControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
        
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        
    End Sub
    Friend WithEvents cmbBankLedger As Landevel.UI.XpComboBox
    Friend WithEvents cmbSortingMethod As Landevel.UI.XpComboBox
    Friend WithEvents cmbEmp As Landevel.UI.XpComboBox
    Friend WithEvents cmbEmpClass As Landevel.UI.XpComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPrintTo As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtPrintFrom As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtTo As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtFrom As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

End Class
