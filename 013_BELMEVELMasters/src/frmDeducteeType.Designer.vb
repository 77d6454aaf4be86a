Partial Public Class frmDeducteeType

#Region "  Windows Forms Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlGridContainer As System.Windows.Forms.Panel
    Friend WithEvents txtDeducteeStatus As Landevel.UI.XpTextBox
    Friend WithEvents txtResidentialStatus As Landevel.UI.XpTextBox
    Friend WithEvents txtName As Landevel.UI.XpTextBox
    Friend WithEvents lblGridDetails As System.Windows.Forms.Label
    Friend WithEvents lblDeducteeStatus As System.Windows.Forms.Label
    Friend WithEvents lblResidentialStatus As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pnlGridDetails As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> Private Sub InitializeComponent()
    End Sub

#End Region

End Class
