Imports Landevel.UI

Partial Class frmManufacturingJournal
#Region "Windows Form Designer generated code "
    Private components As System.ComponentModel.IContainer
    Private WithEvents pnlExpiryDays As System.Windows.Forms.Panel
    Private WithEvents pnlBatchName As System.Windows.Forms.Panel
    Private WithEvents pnlGodown As System.Windows.Forms.Panel
    Private WithEvents txt_ReferenceNo As xpTextBoxFilter
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents grd1 As GridExtensions.DataEntryGrid
    Private WithEvents grd2 As GridExtensions.DataEntryGrid
    Private WithEvents grd3 As GridExtensions.DataEntryGrid
    Private WithEvents GridLayout1 As Syncfusion.Windows.Forms.Tools.GridLayout
    Private WithEvents lbl_Expiry As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_MfdOn As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_BatchName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_Godown As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_ProductName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Private WithEvents pnlTopMiddle As System.Windows.Forms.Panel
    Private WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Private WithEvents chkOptional As xpCheckBox
    Private WithEvents chkPostDated As xpCheckBox
    Private WithEvents pnlEffectiveDate As System.Windows.Forms.Panel
    Private WithEvents DTP_Effectivedate As UI.Controls.TallyDate
    Private WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Private WithEvents DTP_VoucherDate As UI.Controls.TallyDate
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_ReferenceNo As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents Frame1 As BorderPanel
    Private WithEvents txt_Expiry As xpTextBoxFilter
    Private WithEvents Panel4 As System.Windows.Forms.Panel
    Private WithEvents Panel5 As System.Windows.Forms.Panel
    Private WithEvents pnlMfdOn As System.Windows.Forms.Panel
    Private WithEvents cboBatchList As xpComboBox
    Private WithEvents cboGodownList As xpComboBox
    Private WithEvents cboProductList As xpComboBox
    Private WithEvents DTP_MfdOn As UI.Controls.TallyDate
    Private WithEvents Panel6 As System.Windows.Forms.Panel
    Private WithEvents FlowLayout1 As Syncfusion.Windows.Forms.Tools.FlowLayout
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents txtVoucherNo As xpTextBoxFilter
    Private WithEvents lbl_No As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblNoOfQuantity As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents lblQuantityAvailable As System.Windows.Forms.Label
    Private WithEvents lblQtyOnSalesOrder As System.Windows.Forms.Label
    Private WithEvents lblQtyInHand As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents cboProjectC As xpComboBox
    Private WithEvents lblProjectC As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents cboProjectM As xpComboBox
    Private WithEvents lblProjectM As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_Qty As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents txt_Qty As xpTextBoxFilter
    Private WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lbl_EffectiveDate As Syncfusion.Windows.Forms.Tools.AutoLabel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub
#End Region
End Class
