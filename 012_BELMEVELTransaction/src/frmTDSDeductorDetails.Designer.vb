<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTDSDeductorDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub
    Friend WithEvents pnlTDSDeductorDetails As System.Windows.Forms.Panel
    Friend WithEvents txtDesignation As System.Windows.Forms.TextBox
    Friend WithEvents lblDesignation As System.Windows.Forms.Label
    Friend WithEvents txtPerson As System.Windows.Forms.TextBox
    Friend WithEvents lblPerson As System.Windows.Forms.Label
    Friend WithEvents cboCollectorType As System.Windows.Forms.ComboBox
    Friend WithEvents lblDeductorType As System.Windows.Forms.Label
    Friend WithEvents txtIncomeTaxCircle As System.Windows.Forms.TextBox
    Friend WithEvents lblIncomeTaxCircle As System.Windows.Forms.Label
    Friend WithEvents txtTaxAssessmentNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxAssessmentNumber As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.Label
End Class
