Imports Landevel.UI
Imports BELMEVEL.UI.Controls

Partial Class frmStockItemAttributes
#Region "##### Windows Form Designer generated code #####"
    Private components As System.ComponentModel.IContainer

    Public Sub New()
    End Sub

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblName As System.Windows.Forms.Label
#End Region
#Region "##### Windows Form Designer generated code 2 #####"
    Private WithEvents txtDummy1 As XpTextBox
    Private WithEvents txtDummy2 As XpTextBox
    Private WithEvents txtDummy3 As XpTextBox
    Private WithEvents txtDummy4 As XpTextBox
    Private WithEvents txtDummy5 As XpTextBox
    Private WithEvents txtDummy6 As XpTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents lblAttributes As System.Windows.Forms.Label
    Friend WithEvents pnlExample As System.Windows.Forms.Panel
    Friend WithEvents trvExample As Syncfusion.Windows.Forms.Tools.TreeViewAdv
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents pageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tblGeneralMain As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents tblGeneralLeft As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Private WithEvents lblUnder As System.Windows.Forms.Label
    Private WithEvents txtBin As Landevel.UI.XpTextBoxFilter
    Public WithEvents cmbUnder As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cmbCategory As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblCategory As System.Windows.Forms.Label
    Private WithEvents lblUnits As System.Windows.Forms.Label
    Public WithEvents cmbUnits As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblAltUnit As System.Windows.Forms.Label
    Public WithEvents cmbAltUnit As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents pnlAltUnitDetails As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents lblBase As System.Windows.Forms.Label
    Private WithEvents txtBase As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblAlt As System.Windows.Forms.Label
    Private WithEvents txtWhere As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblWhere As System.Windows.Forms.Label
    Private WithEvents lblPicture As System.Windows.Forms.Label
    Friend WithEvents btnPicture As DORLEVIA.ButtonOfficeXP2
    Private WithEvents lblBin As System.Windows.Forms.Label
    Friend WithEvents tblGeneralRight As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Private WithEvents chkItemIsNotDiscountable As Landevel.UI.XpCheckBox
    Friend WithEvents lblWarranty As System.Windows.Forms.Label
    Private WithEvents chkUseExpBatch As Landevel.UI.XpCheckBox
    Public WithEvents cboWarranty As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblBarcodeType As System.Windows.Forms.Label
    Private WithEvents cboBarcodeType As BELMEVEL.UI.Controls.BarcodeComboBox
    Private WithEvents chkTrackMfgDate As Landevel.UI.XpCheckBox
    Private WithEvents chkExpiryDate As Landevel.UI.XpCheckBox
    Private WithEvents chkMaintainBatch As Landevel.UI.XpCheckBox
    Private WithEvents chkTrackSerialNumbers As Landevel.UI.XpCheckBox
    Private WithEvents chkAllowCommission As Landevel.UI.XpCheckBox
    Private WithEvents lblCostMethod As System.Windows.Forms.Label
    Public WithEvents cmbCostMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents splblOptions As SeparatorLabel
    Friend WithEvents pageAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents tblAdvancedMain As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents tblAdvancedRight As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Private WithEvents chkSetSubstituteItems As Landevel.UI.XpCheckBox
    Private WithEvents txtRemarks As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblRemarks As System.Windows.Forms.Label
    Private WithEvents chkRejectionsAsScrap As Landevel.UI.XpCheckBox
    Private WithEvents txtDesc As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblDesc As System.Windows.Forms.Label
    Private WithEvents chkIsInactive As Landevel.UI.XpCheckBox
    Private WithEvents chkSetStdRate As Landevel.UI.XpCheckBox
    Private WithEvents chkPurchaseAsConsumed As Landevel.UI.XpCheckBox
    Private WithEvents chkSpecifyDefaultLedgers As Landevel.UI.XpCheckBox
    Private WithEvents chkSalesAsMfg As Landevel.UI.XpCheckBox
    Private WithEvents chkBoM As Landevel.UI.XpCheckBox
    Private WithEvents chkIgnorePhyDiff As Landevel.UI.XpCheckBox
    Friend WithEvents splblBehaviour As SeparatorLabel
    Friend WithEvents splblAdvanced As SeparatorLabel
    Friend WithEvents tblAdvancedLeft As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents chkMRPinclusiveOfVAT As Landevel.UI.XpCheckBox
    Friend WithEvents txtMRP As Landevel.UI.XpTextBoxFilter
    Friend WithEvents txtVat As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtNettWeight As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblNettWeight As System.Windows.Forms.Label
    Friend WithEvents lblMRP As System.Windows.Forms.Label
    Private WithEvents txtGrossWeight As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblGrossWeight As System.Windows.Forms.Label
    Friend WithEvents splblTax As SeparatorLabel
    Private WithEvents txtHSNCode As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblHSNCode As System.Windows.Forms.Label
    Friend WithEvents lblVAT As System.Windows.Forms.Label
    Private WithEvents lblRateOfDuty As System.Windows.Forms.Label
    Private WithEvents txtRateOfDuty As Landevel.UI.XpTextBoxFilter
    Friend WithEvents splblPackaging As SeparatorLabel
    Private WithEvents lblUnit2 As System.Windows.Forms.Label
    Public WithEvents cmbUnit2 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cmbUnit3 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblUnit3 As System.Windows.Forms.Label
    Friend WithEvents splblExtraUoM As SeparatorLabel
    Friend WithEvents chkRateInclusiveOfVAT As Landevel.UI.XpCheckBox
    Friend WithEvents pageSupplier As System.Windows.Forms.TabPage
    Friend WithEvents tblSupplierMain As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents tblSupplierLeft As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSupplierItemName As System.Windows.Forms.Label
    Public WithEvents cboSupplier As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtSupplierItemName As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblSupplier As System.Windows.Forms.Label
    Friend WithEvents splblGeneral As SeparatorLabel
    Private WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents cboManufacturer As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtModel As Landevel.UI.XpTextBoxFilter
    Public WithEvents cboBrand As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents pageAttribute As System.Windows.Forms.TabPage
    Friend WithEvents splblStorage As SeparatorLabel
    Friend WithEvents chkIncludeName As Landevel.UI.XpCheckBox
    Friend WithEvents cmdGenerate As Landevel.UI.XpButton
    Friend WithEvents chkTraderExciseDetails As Landevel.UI.XpCheckBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SeparatorLabel1 As SeparatorLabel
    Friend WithEvents cboUnitForPrinting As Landevel.UI.XpComboBox
    Friend WithEvents pageExciseManufacturing As System.Windows.Forms.TabPage
    Friend WithEvents tblExciseMfgMain As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents tblExciseMfgLeft As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Friend WithEvents lblExMfgAvgContentPerPkg As System.Windows.Forms.Label
    Friend WithEvents lblExMfgIdentificationMark As System.Windows.Forms.Label
    Private WithEvents txtExMfgIdentificationMark As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblExMfgAbetment As System.Windows.Forms.Label
    Private WithEvents txtExMfgAbetment As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtExMfgAvgContentPerPkg As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblExMfgItemName As System.Windows.Forms.Label
    Private WithEvents txtExMfgItemName As Landevel.UI.XpTextBoxFilter
    Friend WithEvents chkUseForExciseManufacturing As Landevel.UI.XpCheckBox
    Friend WithEvents cboTypeOfItem As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblTypeOfItem As System.Windows.Forms.Label
    Private WithEvents chkCostCentres As Landevel.UI.XpCheckBox
    Private WithEvents chkAttributes As Landevel.UI.XpCheckBox
    Friend WithEvents lblExample As System.Windows.Forms.Label
#End Region
End Class
