<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOS_New
    Inherits frmVoucherBase

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents txtInvoiceNo As Landevel.UI.XpTextBox2
    Public WithEvents cbo_Godown As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cbo_VoucherClass As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cbo_Ledger As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cbo_VatTaxClass As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents dtp_VoucherDate As BELMEVEL.UI.Controls.TallyDate

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub 'Dispose

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblVchName As System.Windows.Forms.Label
    Friend WithEvents lbl_VoucherClass As System.Windows.Forms.Label
    Friend WithEvents lbl_Godown As System.Windows.Forms.Label
    Friend WithEvents lbl_VatTaxClass As System.Windows.Forms.Label
    Friend WithEvents lbl_SalesLedger As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents cmbCustomer As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents pnlQuickAccessButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ButtonReturn As DORLEVIA.POSButton
    Friend WithEvents ButtonTender As DORLEVIA.POSButton
    Friend WithEvents ButtonItems As DORLEVIA.POSButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ButtonPurchaseHistory As DORLEVIA.POSButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBillingAddress As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents ButtonShippingAddress As DORLEVIA.POSButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblTendered As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblShippingAddress As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVoucherNo As System.Windows.Forms.Label
    Friend WithEvents txtPOSCustomer As Landevel.UI.XpTextBox
    Friend WithEvents ButtonRecall As DORLEVIA.POSButton
    Friend WithEvents ButtonHold As DORLEVIA.POSButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblAgent As System.Windows.Forms.Label
    Friend WithEvents ButtonReports As DORLEVIA.POSButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiTodaysSales As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bbiPOSPayment As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSalesByCustomer_Product As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSalesByCategory As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSalesByProduct_User As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarAndDockingController1 As DevExpress.XtraBars.BarAndDockingController
    Friend WithEvents bbiSalesByAgentSalesPerson As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pnlNarration As System.Windows.Forms.Panel
    Friend WithEvents txtNarration As Landevel.UI.XpTextBox2
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSavedMoney As System.Windows.Forms.Label
    Friend WithEvents cboItem As BELMEVEL.UI.Controls.AutoCompleteComboEx
    Friend WithEvents lblItemName As System.Windows.Forms.Label
    Friend WithEvents grdItem As GridExtensions.DataEntryGrid
    Private WithEvents lbl_Date As System.Windows.Forms.Label
    Friend WithEvents cmbCommission As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cmdCreateNewCustomer As DORLEVIA.POSButton
    Friend WithEvents cmdFindStockItem As DORLEVIA.POSButton

End Class
