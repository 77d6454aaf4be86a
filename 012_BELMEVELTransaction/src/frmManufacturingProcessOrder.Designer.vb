<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManufacturingProcessOrder
    Inherits frmVoucherBase

#Region "Windows Form Designer generated code"
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Me.components IsNot Nothing Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub

    Public WithEvents txt_ReferenceNo As Landevel.UI.XpTextBoxFilter
    Public WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Public WithEvents txt_Narration As Landevel.UI.XpTextBoxFilter
    Public WithEvents lbl_Narration As System.Windows.Forms.Label
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents Frame1 As FlowLayoutBorderPanel
    Friend WithEvents AutoComplete1 As Syncfusion.Windows.Forms.Tools.AutoComplete
    Private WithEvents lbl_ReferenceNo As System.Windows.Forms.Label
    Private WithEvents lbl_DayOfWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_No As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents pnlTop As BorderPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox
    Friend WithEvents lblOptional As System.Windows.Forms.Label
    Friend WithEvents lblCancelled As System.Windows.Forms.Label
    Friend WithEvents lblAuditted As System.Windows.Forms.Label
    Friend WithEvents Textboxattach1 As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Textboxattach2 As Landevel.UI.XpTextBoxFilter
    Friend WithEvents FlowLayoutBorderPanel1 As FlowLayoutBorderPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblOrderNumber As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents txtBatchName As Landevel.UI.XpTextBoxFilter
    Public WithEvents txtItemDescription As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblItemDescription As System.Windows.Forms.Label
    Private WithEvents txtExpiryDays As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblExpiryDays As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents lblBatchName As System.Windows.Forms.Label
    Friend WithEvents lblMOStatus As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents cboMOStatus As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblStockItemName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents cboStockItemName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtQuantity As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblQuantity As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents lblRoutingName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Public WithEvents cboRoutingName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Public WithEvents cboProject As Landevel.UI.XpComboBox
    Friend WithEvents btnAttachments As Landevel.UI.XpButton2
    Friend WithEvents lblAttachments As System.Windows.Forms.Label
    Private WithEvents txtOrderNumber As Landevel.UI.XpTextBoxFilter
#End Region

End Class
