Imports GridExtensions

Partial Class frmServiceTaxBillwiseDetails
    Inherits XtraBaseDialog

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents grd As GridExtensions.DataEntryGrid

    Public WithEvents lbl_Total As System.Windows.Forms.Label
    Private WithEvents lbl_Amount As System.Windows.Forms.Label
    Private WithEvents lbl_AccountName As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    'Do not modify the following code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub

#End Region

End Class
