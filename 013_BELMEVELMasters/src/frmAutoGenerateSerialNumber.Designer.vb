<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoGenerateSerialNumber
    Inherits BaseDialog2

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIncrement As Landevel.UI.XpTextBox
    Friend WithEvents txtSerialNumber As Landevel.UI.XpTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCount As Landevel.UI.XpTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
