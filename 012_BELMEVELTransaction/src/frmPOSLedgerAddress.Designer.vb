<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPOSLedgerAddress
    Inherits XtraBaseDialog

    'System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'frmPOSLedgerAddress
        '
        Me.Name = "frmPOSLedgerAddress"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As Landevel.UI.XpTextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

#End Region

End Class
