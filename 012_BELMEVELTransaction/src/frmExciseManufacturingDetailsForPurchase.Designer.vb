#Region " Imports "
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel
#End Region

Partial Public Class frmExciseManufacturingDetailsForPurchase
    Inherits XtraBaseDialog  'XtraBaseDialog, Implements the Common Controls needed for Form Dailogs, 

    'System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents grd As GridExtensions.DataEntryGrid  'Syncfusion.Windows.Forms.Grid.GridControl
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Overloads Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        '
        'frmExciseManufacturingDetailsForPurchase
        '
        Me.Name = "frmExciseManufacturingDetailsForPurchase"
    End Sub
#End Region

End Class
