Imports GridExtensions
Imports System.Windows.Forms
Partial Public Class frmTCSDetails

#Region "Windows Form Designer generated code"

    Friend WithEvents grd As DataEntryGrid

    Private WithEvents lbl_AccountName As System.Windows.Forms.Label
    Public WithEvents lbl_Amount As System.Windows.Forms.Label

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()

    End Sub

#End Region

End Class
