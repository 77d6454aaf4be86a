Partial Class frmAccountingDetails
    Inherits XtraBaseDialog

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Windows.Forms.Application.DoEvents()
        MyBase.Dispose(Disposing)
    End Sub

    Private WithEvents grd As GridExtensions.DataEntryGrid
    Private WithEvents lbl_AccountName As System.Windows.Forms.Label
    Private WithEvents lbl_Amount As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'frmAccountingDetails
        '
        Me.ClientSize = New System.Drawing.Size(563, 359)
        Me.MaximumSize = New System.Drawing.Size(751, 387)
        Me.Name = "frmAccountingDetails"

    End Sub

End Class
