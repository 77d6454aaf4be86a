Partial Class frmAdditionalCost
    Inherits XtraBaseDialog

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Windows.Forms.Application.DoEvents()
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents lbl_Total As System.Windows.Forms.Label
    Public WithEvents lbl_AccountName As System.Windows.Forms.Label
    Public WithEvents grd As GridExtensions.DataEntryGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'frmAdditionalCost
        '
        Me.ClientSize = New System.Drawing.Size(565, 359)
        Me.MaximumSize = New System.Drawing.Size(751, 387)
        Me.Name = "frmAdditionalCost"

    End Sub

End Class
