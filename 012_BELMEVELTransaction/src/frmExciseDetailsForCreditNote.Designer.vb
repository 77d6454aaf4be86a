Partial Class frmExciseDetailsForCreditNote
    Inherits BaseDialog

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblSalesInvoiceNo As System.Windows.Forms.Label
    Friend WithEvents lblSalesInvoiceDate As System.Windows.Forms.Label
    Friend WithEvents cmbInvoiceNo As Landevel.UI.XpComboBox
    Public WithEvents lblQtyReturnTotal As System.Windows.Forms.Label
    Public WithEvents lblInvoiceDate As System.Windows.Forms.Label
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents lblQtySoldTotal As System.Windows.Forms.Label
    Friend WithEvents lblTariff As System.Windows.Forms.Label
    Friend WithEvents lblSupplierName As System.Windows.Forms.Label

    'Note: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

End Class
