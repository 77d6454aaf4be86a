Imports Syncfusion.Grid
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Grid
Imports Syncfusion.Windows.Forms.Grid.Grouping
Imports System.ComponentModel.Design.Serialization
Imports GridExtensions

Partial Class frmTcsTaxDetails : Inherits BELMEVEL.Transaction.BaseDialog


#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents lbl_Total As System.Windows.Forms.Label

    Private WithEvents lbl_Amount As System.Windows.Forms.Label
    Private WithEvents lbl_AccountName As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub

#End Region

End Class
