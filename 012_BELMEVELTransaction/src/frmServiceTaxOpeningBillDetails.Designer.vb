Imports UI.UTILITY
Imports Landevel.UI

Partial Class frmServiceTaxOpeningBillDetails
    Inherits XtraBaseDialog

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboPartyName As UI.LookUpComboEdit
    Friend WithEvents txtAbatementPercentage As XpTextBox2
    Friend WithEvents txtExpenses As XpTextBox2
    Friend WithEvents txtAssessableValue As XpTextBox2
    Friend WithEvents txtServiceTaxPercentage As XpTextBox2
    Friend WithEvents txtCessPercentage As XpTextBox2
    Friend WithEvents lblServiceTaxAmt As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblServiceTaxName As System.Windows.Forms.Label
    Friend WithEvents lblCessAmount As System.Windows.Forms.Label

    Friend WithEvents cboBillName As UI.LookUpComboEdit

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()

    End Sub

#End Region

End Class
