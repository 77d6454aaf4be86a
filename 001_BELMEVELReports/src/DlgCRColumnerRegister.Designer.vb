Partial Class DlgCRColumnerRegister
    Inherits BaseDlgReportCustomize

    'Description :- This Method is IDispose interface implementation
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Control declarations
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents DtpFrom As System.Windows.Forms.DateTimePicker
    Public WithEvents cboStockItemName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboSortMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblSortingMethod As System.Windows.Forms.Label
    Public WithEvents lblAppearanceOfNames As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents chkQtyDetails As Landevel.UI.XpCheckBox
    Public WithEvents chkVchType As Landevel.UI.XpCheckBox
    Public WithEvents chkVchNo As Landevel.UI.XpCheckBox
    Public WithEvents chkVchRef As Landevel.UI.XpCheckBox
    Public WithEvents chkTaxRegNo As Landevel.UI.XpCheckBox
    Public WithEvents chkVchNarration As Landevel.UI.XpCheckBox
    Friend WithEvents cmbVouchers As Landevel.UI.XpComboBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents ChkRateDetails As Landevel.UI.XpCheckBox
    Friend WithEvents ChkExtract As Landevel.UI.XpCheckBox
    Friend WithEvents ChkColumnarRegister As Landevel.UI.XpCheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        'DO NOT MODIFY THIS CODE WITH CODE EDITOR 
        'RESORT DESIGNER SCREEN,TO MODIFY THIS CODE   
    End Sub

End Class
