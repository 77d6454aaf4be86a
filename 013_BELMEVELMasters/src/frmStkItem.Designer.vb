Partial Class frmStkItem
    Inherits MasterBaseNew

    'The difference between ShowDialog and Show method is that in ShowDialog method the parent window cannot be given Focus
    'Whereas in Show method, the parent window can be given Focus

    'The difference between Modal & Non - Modal form is that in models form the user receives
    'a call back only when the close method is invoked

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides Dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents pnlAltUnitDetails As FlowLayoutPanel

    Public WithEvents cmbCostMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents grdAlias As AliasGridView

    Private WithEvents txtWhere As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtBase As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtDesc As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkUseExpBatch As Landevel.UI.XpCheckBox
    Private WithEvents chkRejectionsAsScrap As Landevel.UI.XpCheckBox
    Private WithEvents chkPurchaseAsConsumed As Landevel.UI.XpCheckBox
    Private WithEvents chkSalesAsMfg As Landevel.UI.XpCheckBox
    Private WithEvents chkNegativeBalance As Landevel.UI.XpCheckBox
    Private WithEvents chkIgnorePhyDiff As Landevel.UI.XpCheckBox
    Private WithEvents chkBoM As Landevel.UI.XpCheckBox
    Private WithEvents chkSetStdRate As Landevel.UI.XpCheckBox
    Private WithEvents chkExpiryDate As Landevel.UI.XpCheckBox
    Private WithEvents chkTrackMfgDate As Landevel.UI.XpCheckBox
    Private WithEvents chkMaintainBatch As Landevel.UI.XpCheckBox
    Private WithEvents txtRemarks As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkSpecifyDefaultLedgers As Landevel.UI.XpCheckBox
    Private WithEvents txtPartNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblWhere As Label
    Private WithEvents lblAlt As Label
    Private WithEvents lblBase As Label
    Private WithEvents lblDesc As Label
    Private WithEvents lblCostMethod As Label
    Private WithEvents lblTariffClass As Label
    Private WithEvents lblRateOfDuty As Label
    Private WithEvents lblRemarks As Label
    Private WithEvents lblUnits As Label
    Private WithEvents lblAltUnit As Label
    Private WithEvents lblUnder As Label
    Private WithEvents lblCategory As Label
    Private WithEvents lblAlias As Label
    Private WithEvents lblPartNo As Label
    Private WithEvents lblName As Label
    Friend WithEvents txtVat As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkMRPinclusiveOfVAT As Landevel.UI.XpCheckBox
    Private WithEvents chkTrackSerialNumbers As Landevel.UI.XpCheckBox
    Friend WithEvents lblHSNCode As System.Windows.Forms.Label
    Private WithEvents txtHSNCode As Landevel.UI.XpTextBoxFilter
    Friend WithEvents tblAdvancedMain As MyTableLayoutPanel
    Public WithEvents cmbUnder As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cmbCategory As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cmbUnits As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cmbAltUnit As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtRateOfDuty As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtTariffClass As Landevel.UI.XpTextBoxFilter
    Friend WithEvents txtMRP As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkIsInactive As Landevel.UI.XpCheckBox
    Friend WithEvents chkTraderExciseDetails As Landevel.UI.XpCheckBox
    Friend WithEvents lblWarranty As System.Windows.Forms.Label
    Public WithEvents cboWarranty As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents chkItemIsNotDiscountable As Landevel.UI.XpCheckBox
    Private WithEvents cboBarcodeType As BELMEVEL.UI.Controls.BarcodeComboBox
    Private WithEvents lblBarcodeType As System.Windows.Forms.Label
    Private WithEvents chkAllowCommission As Landevel.UI.XpCheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents pageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents pageAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents pageAttachment As System.Windows.Forms.TabPage
    Friend WithEvents tblGeneralLeft As MyTableLayoutPanel
    Friend WithEvents picBarcode As System.Windows.Forms.PictureBox
    Private WithEvents txtGrossWeight As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtNettWeight As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblGrossWeight As System.Windows.Forms.Label
    Friend WithEvents lblNettWeight As System.Windows.Forms.Label
    Friend WithEvents tblGeneralRight As MyTableLayoutPanel
    Friend WithEvents tblGeneralMain As MyTableLayoutPanel
    Private WithEvents grpOpBalance As System.Windows.Forms.Panel
    Friend WithEvents txtOpRate As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtRateValue As Landevel.UI.XpTextBox
    Private WithEvents txtQuantity As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblQtyUnit As System.Windows.Forms.Label
    Private WithEvents lblPerVal As System.Windows.Forms.Label
    Private WithEvents lblValue As System.Windows.Forms.Label
    Private WithEvents lblPer As System.Windows.Forms.Label
    Private WithEvents lblQuantity As System.Windows.Forms.Label
    Private WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents btnPicture As DORLEVIA.ButtonOfficeXP2
    Friend WithEvents splblOpeningBalance As SeparatorLabel
    Private WithEvents lblPicture As System.Windows.Forms.Label
    Friend WithEvents splblOptions As SeparatorLabel
    Friend WithEvents splblTax As SeparatorLabel
    Friend WithEvents tblAdvancedRight As MyTableLayoutPanel
    Friend WithEvents splblBehaviour As SeparatorLabel
    Friend WithEvents tblAdvancedLeft As MyTableLayoutPanel
    Friend WithEvents splblPackaging As SeparatorLabel
    Friend WithEvents splblAdvanced As SeparatorLabel
    Friend WithEvents tblOpeningBalance As System.Windows.Forms.TableLayoutPanel
    Private WithEvents chkSetSubstituteItems As Landevel.UI.XpCheckBox
    Private WithEvents lblUnit2 As System.Windows.Forms.Label
    Public WithEvents cmbUnit2 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cmbUnit3 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblUnit3 As System.Windows.Forms.Label
	Friend WithEvents pageSupplier As System.Windows.Forms.TabPage
	Friend WithEvents tblSupplierMain As MyTableLayoutPanel
	Friend WithEvents tblSupplierLeft As MyTableLayoutPanel
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Private WithEvents txtModel As Landevel.UI.XpTextBoxFilter
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents splblGeneral As SeparatorLabel
	Private WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents cboManufacturer As BELMEVEL.UI.Controls.AutoCompleteCombo
	Public WithEvents cboBrand As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents chkRateInclusiveOfVAT As Landevel.UI.XpCheckBox
    Friend WithEvents lblSupplierItemName As System.Windows.Forms.Label
	Public WithEvents cboSupplier As BELMEVEL.UI.Controls.AutoCompleteCombo
	Private WithEvents txtSupplierItemName As Landevel.UI.XpTextBoxFilter
	Friend WithEvents lblSupplier As System.Windows.Forms.Label
	Private WithEvents txtBin As Landevel.UI.XpTextBoxFilter
	Private WithEvents lblBin As System.Windows.Forms.Label
	Friend WithEvents DefaultToolTipController1 As DevExpress.Utils.DefaultToolTipController
	Friend WithEvents splStorage As SeparatorLabel
	Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
	Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
	Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
	Friend WithEvents bbiLoad As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents bbiRemove As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents DefaultBarAndDockingController1 As DevExpress.XtraBars.DefaultBarAndDockingController
    Friend WithEvents lblUnitForPrinting As System.Windows.Forms.Label
    Friend WithEvents splblPrinting As SeparatorLabel
    Friend WithEvents cboUnitForPrinting As Landevel.UI.XpComboBox
    Friend WithEvents pageExciseManufacturing As System.Windows.Forms.TabPage
    Friend WithEvents tblExMfgMain As MyTableLayoutPanel
    Friend WithEvents tblExMfgLeft As MyTableLayoutPanel
    Friend WithEvents lblExMfgAvgContentPerPkg As System.Windows.Forms.Label
    Friend WithEvents lblExMfgIdentificationMark As System.Windows.Forms.Label
    Private WithEvents txtExMfgIdentificationMark As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtExMfgAvgContentPerPkg As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblExMfgItemName As System.Windows.Forms.Label
    Private WithEvents txtExMfgItemName As Landevel.UI.XpTextBoxFilter
    Private WithEvents lblExMfgAbetment As System.Windows.Forms.Label
    Private WithEvents txtExMfgAbetment As Landevel.UI.XpTextBoxFilter
    Public WithEvents cboTypeOfItem As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblTypeOfItem As System.Windows.Forms.Label
    Friend WithEvents chkUseForExciseManufacturing As Landevel.UI.XpCheckBox
    Friend WithEvents pageReorderLevel As System.Windows.Forms.TabPage
    Friend WithEvents ButtonOfficeXP21 As DORLEVIA.ButtonOfficeXP2
    Private WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents tblReorderLevelMain As MyTableLayoutPanel
	Friend WithEvents tblReorderLevelLeft As MyTableLayoutPanel
	Friend WithEvents lblConsumptionPeriod As System.Windows.Forms.Label
    Friend WithEvents lblConsumptionOfLast As System.Windows.Forms.Label
	Private WithEvents txtConsumptionOfLast As Landevel.UI.XpTextBoxFilter
	Private WithEvents lblReorderPriority As System.Windows.Forms.Label
	Private WithEvents txtReorderRoundingLimit As Landevel.UI.XpTextBoxFilter
	Friend WithEvents lblReorderQty As System.Windows.Forms.Label
	Private WithEvents txtReorderQty As Landevel.UI.XpTextBoxFilter
	Friend WithEvents cboConsumptionPeriod As Landevel.UI.XpComboBox
	Friend WithEvents cboReorderPriority As Landevel.UI.XpComboBox
	Private WithEvents lblReorderRoundingMethod As System.Windows.Forms.Label
	Private WithEvents lblReorderRoundingLimit As System.Windows.Forms.Label
    Friend WithEvents cboReorderRoundingMethod As Landevel.UI.XpComboBox
    Friend WithEvents seplblReorderLevel As SeparatorLabel
	Friend WithEvents tblReorderLevelRight As MyTableLayoutPanel
	Friend WithEvents lblMOConsumptionPeriod As System.Windows.Forms.Label
    Friend WithEvents lblMOConsumptionOfLast As System.Windows.Forms.Label
	Private WithEvents txtMOConsumptionOfLast As Landevel.UI.XpTextBoxFilter
	Private WithEvents lblMinOrderPriority As System.Windows.Forms.Label
	Friend WithEvents lblMinimumQty As System.Windows.Forms.Label
	Private WithEvents txtMinimumQty As Landevel.UI.XpTextBoxFilter
	Friend WithEvents cboMOConsumptionPeriod As Landevel.UI.XpComboBox
	Friend WithEvents cboMinOrderPriority As Landevel.UI.XpComboBox
	Private WithEvents lblMinOrderRoundingMethod As System.Windows.Forms.Label
	Private WithEvents txtMinOrderRoundingLimit As Landevel.UI.XpTextBoxFilter
	Private WithEvents lblMinOrderRoundingLimit As System.Windows.Forms.Label
	Friend WithEvents cboMinOrderRoundingMethod As Landevel.UI.XpComboBox
    Friend WithEvents seplblMinimumOrder As SeparatorLabel
	Private WithEvents chkIsNonReturnable As Landevel.UI.XpCheckBox
	Friend WithEvents cmdOpenAttachments As Landevel.UI.XpButton
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents lblLength As System.Windows.Forms.Label
    Private WithEvents txtHeight As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtWidth As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtLength As Landevel.UI.XpTextBoxFilter
    Friend WithEvents cboUnitForHeight As Landevel.UI.XpComboBox
    Friend WithEvents cboUnitForWidth As Landevel.UI.XpComboBox
    Friend WithEvents cboUnitForLength As Landevel.UI.XpComboBox
    Private WithEvents chkCostCentres As Landevel.UI.XpCheckBox
    Private WithEvents chkAttributes As Landevel.UI.XpCheckBox
    Public WithEvents cmbExpiryDateFormat As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblExpiry As System.Windows.Forms.Label
    Friend WithEvents pnlExpiry As System.Windows.Forms.Panel
    Friend WithEvents tblExpiryFormat As System.Windows.Forms.TableLayoutPanel

    Friend WithEvents lblMRP As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlAltUnitDetails = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmbCostMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.grdAlias = New AliasGridView()
        Me.txtWhere = New Landevel.UI.XpTextBoxFilter()
        Me.txtBase = New Landevel.UI.XpTextBoxFilter()
        Me.txtDesc = New Landevel.UI.XpTextBoxFilter()
        Me.chkUseExpBatch = New Landevel.UI.XpCheckBox()
        Me.chkRejectionsAsScrap = New Landevel.UI.XpCheckBox()
        Me.chkPurchaseAsConsumed = New Landevel.UI.XpCheckBox()
        Me.chkSalesAsMfg = New Landevel.UI.XpCheckBox()
        Me.chkNegativeBalance = New Landevel.UI.XpCheckBox()
        Me.chkIgnorePhyDiff = New Landevel.UI.XpCheckBox()
        Me.chkBoM = New Landevel.UI.XpCheckBox()
        Me.chkSetStdRate = New Landevel.UI.XpCheckBox()
        Me.chkExpiryDate = New Landevel.UI.XpCheckBox()
        Me.chkTrackMfgDate = New Landevel.UI.XpCheckBox()
        Me.chkMaintainBatch = New Landevel.UI.XpCheckBox()
        Me.txtRemarks = New Landevel.UI.XpTextBoxFilter()
        Me.chkSpecifyDefaultLedgers = New Landevel.UI.XpCheckBox()
        Me.txtPartNo = New Landevel.UI.XpTextBoxFilter()
        Me.txtName = New Landevel.UI.XpTextBoxFilter()
        Me.lblWhere = New System.Windows.Forms.Label()
        Me.lblAlt = New System.Windows.Forms.Label()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.lblCostMethod = New System.Windows.Forms.Label()
        Me.lblTariffClass = New System.Windows.Forms.Label()
        Me.lblRateOfDuty = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.lblAltUnit = New System.Windows.Forms.Label()
        Me.lblUnder = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblAlias = New System.Windows.Forms.Label()
        Me.lblPartNo = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtVat = New Landevel.UI.XpTextBoxFilter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkMRPinclusiveOfVAT = New Landevel.UI.XpCheckBox()
        Me.chkTrackSerialNumbers = New Landevel.UI.XpCheckBox()
        Me.lblHSNCode = New System.Windows.Forms.Label()
        Me.txtHSNCode = New Landevel.UI.XpTextBoxFilter()
        Me.tblAdvancedMain = New MyTableLayoutPanel()
        Me.cmbUnder = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cmbCategory = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cmbUnits = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cmbAltUnit = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtRateOfDuty = New Landevel.UI.XpTextBoxFilter()
        Me.txtTariffClass = New Landevel.UI.XpTextBoxFilter()
        Me.txtMRP = New Landevel.UI.XpTextBoxFilter()
        Me.chkIsInactive = New Landevel.UI.XpCheckBox()
        Me.chkTraderExciseDetails = New Landevel.UI.XpCheckBox()
        Me.lblWarranty = New System.Windows.Forms.Label()
        Me.cboWarranty = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkItemIsNotDiscountable = New Landevel.UI.XpCheckBox()
        Me.cboBarcodeType = New BELMEVEL.UI.Controls.BarcodeComboBox()
        Me.lblBarcodeType = New System.Windows.Forms.Label()
        Me.chkAllowCommission = New Landevel.UI.XpCheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pageGeneral = New System.Windows.Forms.TabPage()
        Me.pageAdvanced = New System.Windows.Forms.TabPage()
        Me.pageAttachment = New System.Windows.Forms.TabPage()
        Me.tblGeneralLeft = New MyTableLayoutPanel()
        Me.picBarcode = New System.Windows.Forms.PictureBox()
        Me.txtGrossWeight = New Landevel.UI.XpTextBoxFilter()
        Me.txtNettWeight = New Landevel.UI.XpTextBoxFilter()
        Me.lblGrossWeight = New System.Windows.Forms.Label()
        Me.lblNettWeight = New System.Windows.Forms.Label()
        Me.tblGeneralRight = New MyTableLayoutPanel()
        Me.tblGeneralMain = New MyTableLayoutPanel()
        Me.grpOpBalance = New System.Windows.Forms.Panel()
        Me.txtOpRate = New Landevel.UI.XpTextBoxFilter()
        Me.txtRateValue = New Landevel.UI.XpTextBox()
        Me.txtQuantity = New Landevel.UI.XpTextBoxFilter()
        Me.lblQtyUnit = New System.Windows.Forms.Label()
        Me.lblPerVal = New System.Windows.Forms.Label()
        Me.lblValue = New System.Windows.Forms.Label()
        Me.lblPer = New System.Windows.Forms.Label()
        Me.lblQuantity = New System.Windows.Forms.Label()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.btnPicture = New DORLEVIA.ButtonOfficeXP2()
        Me.splblOpeningBalance = New SeparatorLabel()
        Me.lblPicture = New System.Windows.Forms.Label()
        Me.splblOptions = New SeparatorLabel()
        Me.splblTax = New SeparatorLabel()
        Me.tblAdvancedRight = New MyTableLayoutPanel()
        Me.splblBehaviour = New SeparatorLabel()
        Me.tblAdvancedLeft = New MyTableLayoutPanel()
        Me.splblPackaging = New SeparatorLabel()
        Me.splblAdvanced = New SeparatorLabel()
        Me.tblOpeningBalance = New System.Windows.Forms.TableLayoutPanel()
        Me.chkSetSubstituteItems = New Landevel.UI.XpCheckBox()
        Me.lblUnit2 = New System.Windows.Forms.Label()
        Me.cmbUnit2 = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cmbUnit3 = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblUnit3 = New System.Windows.Forms.Label()
        Me.pageSupplier = New System.Windows.Forms.TabPage()
        Me.tblSupplierMain = New MyTableLayoutPanel()
        Me.tblSupplierLeft = New MyTableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtModel = New Landevel.UI.XpTextBoxFilter()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.splblGeneral = New SeparatorLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboManufacturer = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboBrand = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkRateInclusiveOfVAT = New Landevel.UI.XpCheckBox()
        Me.lblSupplierItemName = New System.Windows.Forms.Label()
        Me.cboSupplier = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtSupplierItemName = New Landevel.UI.XpTextBoxFilter()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.txtBin = New Landevel.UI.XpTextBoxFilter()
        Me.lblBin = New System.Windows.Forms.Label()
        Me.DefaultToolTipController1 = New DevExpress.Utils.DefaultToolTipController(Me.components)
        Me.splStorage = New SeparatorLabel()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bbiLoad = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu()
        Me.DefaultBarAndDockingController1 = New DevExpress.XtraBars.DefaultBarAndDockingController(Me.components)
        Me.lblUnitForPrinting = New System.Windows.Forms.Label()
        Me.splblPrinting = New SeparatorLabel()
        Me.cboUnitForPrinting = New Landevel.UI.XpComboBox()
        Me.pageExciseManufacturing = New System.Windows.Forms.TabPage()
        Me.tblExMfgMain = New MyTableLayoutPanel()
        Me.tblExMfgLeft = New MyTableLayoutPanel()
        Me.lblExMfgAvgContentPerPkg = New System.Windows.Forms.Label()
        Me.lblExMfgIdentificationMark = New System.Windows.Forms.Label()
        Me.txtExMfgIdentificationMark = New Landevel.UI.XpTextBoxFilter()
        Me.txtExMfgAvgContentPerPkg = New Landevel.UI.XpTextBoxFilter()
        Me.lblExMfgItemName = New System.Windows.Forms.Label()
        Me.txtExMfgItemName = New Landevel.UI.XpTextBoxFilter()
        Me.lblExMfgAbetment = New System.Windows.Forms.Label()
        Me.txtExMfgAbetment = New Landevel.UI.XpTextBoxFilter()
        Me.cboTypeOfItem = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblTypeOfItem = New System.Windows.Forms.Label()
        Me.chkUseForExciseManufacturing = New Landevel.UI.XpCheckBox()
        Me.pageReorderLevel = New System.Windows.Forms.TabPage()
        Me.ButtonOfficeXP21 = New DORLEVIA.ButtonOfficeXP2()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tblReorderLevelMain = New MyTableLayoutPanel()
        Me.tblReorderLevelLeft = New MyTableLayoutPanel()
        Me.lblConsumptionPeriod = New System.Windows.Forms.Label()
        Me.lblConsumptionOfLast = New System.Windows.Forms.Label()
        Me.txtConsumptionOfLast = New Landevel.UI.XpTextBoxFilter()
        Me.lblReorderPriority = New System.Windows.Forms.Label()
        Me.txtReorderRoundingLimit = New Landevel.UI.XpTextBoxFilter()
        Me.lblReorderQty = New System.Windows.Forms.Label()
        Me.txtReorderQty = New Landevel.UI.XpTextBoxFilter()
        Me.cboConsumptionPeriod = New Landevel.UI.XpComboBox()
        Me.cboReorderPriority = New Landevel.UI.XpComboBox()
        Me.lblReorderRoundingMethod = New System.Windows.Forms.Label()
        Me.lblReorderRoundingLimit = New System.Windows.Forms.Label()
        Me.cboReorderRoundingMethod = New Landevel.UI.XpComboBox()
        Me.seplblReorderLevel = New SeparatorLabel()
        Me.tblReorderLevelRight = New MyTableLayoutPanel()
        Me.lblMOConsumptionPeriod = New System.Windows.Forms.Label()
        Me.lblMOConsumptionOfLast = New System.Windows.Forms.Label()
        Me.txtMOConsumptionOfLast = New Landevel.UI.XpTextBoxFilter()
        Me.lblMinOrderPriority = New System.Windows.Forms.Label()
        Me.lblMinimumQty = New System.Windows.Forms.Label()
        Me.txtMinimumQty = New Landevel.UI.XpTextBoxFilter()
        Me.cboMOConsumptionPeriod = New Landevel.UI.XpComboBox()
        Me.cboMinOrderPriority = New Landevel.UI.XpComboBox()
        Me.lblMinOrderRoundingMethod = New System.Windows.Forms.Label()
        Me.txtMinOrderRoundingLimit = New Landevel.UI.XpTextBoxFilter()
        Me.lblMinOrderRoundingLimit = New System.Windows.Forms.Label()
        Me.cboMinOrderRoundingMethod = New Landevel.UI.XpComboBox()
        Me.seplblMinimumOrder = New SeparatorLabel()
        Me.chkIsNonReturnable = New Landevel.UI.XpCheckBox()
        Me.cmdOpenAttachments = New Landevel.UI.XpButton()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.txtHeight = New Landevel.UI.XpTextBoxFilter()
        Me.txtWidth = New Landevel.UI.XpTextBoxFilter()
        Me.txtLength = New Landevel.UI.XpTextBoxFilter()
        Me.cboUnitForHeight = New Landevel.UI.XpComboBox()
        Me.cboUnitForWidth = New Landevel.UI.XpComboBox()
        Me.cboUnitForLength = New Landevel.UI.XpComboBox()
        Me.chkCostCentres = New Landevel.UI.XpCheckBox()
        Me.chkAttributes = New Landevel.UI.XpCheckBox()
        Me.cmbExpiryDateFormat = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblExpiry = New System.Windows.Forms.Label()
        Me.pnlExpiry = New System.Windows.Forms.Panel()
        Me.tblExpiryFormat = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMRP = New System.Windows.Forms.Label()
        Me.txtDummy1 = New Landevel.UI.XpTextBox()
        Me.txtDummy2 = New Landevel.UI.XpTextBox()
        Me.txtDummy3 = New Landevel.UI.XpTextBox()
        Me.txtDummy4 = New Landevel.UI.XpTextBox()
        Me.txtDummy5 = New Landevel.UI.XpTextBox()
        Me.Controls.Add(Me.cmbCostMethod)
        Me.Controls.Add(Me.grdAlias)
        Me.Controls.Add(Me.txtWhere)
        Me.Controls.Add(Me.txtBase)
        Me.Controls.Add(Me.txtDesc)
        Me.Controls.Add(Me.chkUseExpBatch)
        Me.Controls.Add(Me.chkRejectionsAsScrap)
        Me.Controls.Add(Me.chkPurchaseAsConsumed)
        Me.Controls.Add(Me.chkSalesAsMfg)
        Me.Controls.Add(Me.chkNegativeBalance)
        Me.Controls.Add(Me.chkIgnorePhyDiff)
        Me.Controls.Add(Me.chkBoM)
        Me.Controls.Add(Me.chkSetStdRate)
        Me.Controls.Add(Me.chkExpiryDate)
        Me.Controls.Add(Me.chkTrackMfgDate)
        Me.Controls.Add(Me.chkMaintainBatch)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.chkSpecifyDefaultLedgers)
        Me.Controls.Add(Me.txtPartNo)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblWhere)
        Me.Controls.Add(Me.lblAlt)
        Me.Controls.Add(Me.lblBase)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.lblCostMethod)
        Me.Controls.Add(Me.lblTariffClass)
        Me.Controls.Add(Me.lblRateOfDuty)
        Me.Controls.Add(Me.lblRemarks)
        Me.Controls.Add(Me.lblUnits)
        Me.Controls.Add(Me.lblAltUnit)
        Me.Controls.Add(Me.lblUnder)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.lblAlias)
        Me.Controls.Add(Me.lblPartNo)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtVat)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkMRPinclusiveOfVAT)
        Me.Controls.Add(Me.chkTrackSerialNumbers)
        Me.Controls.Add(Me.lblHSNCode)
        Me.Controls.Add(Me.txtHSNCode)
        Me.Controls.Add(Me.cmbUnder)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.cmbUnits)
        Me.Controls.Add(Me.cmbAltUnit)
        Me.Controls.Add(Me.txtRateOfDuty)
        Me.Controls.Add(Me.txtTariffClass)
        Me.Controls.Add(Me.txtMRP)
        Me.Controls.Add(Me.chkIsInactive)
        Me.Controls.Add(Me.chkTraderExciseDetails)
        Me.Controls.Add(Me.lblWarranty)
        Me.Controls.Add(Me.cboWarranty)
        Me.Controls.Add(Me.chkItemIsNotDiscountable)
        Me.Controls.Add(Me.cboBarcodeType)
        Me.Controls.Add(Me.lblBarcodeType)
        Me.Controls.Add(Me.chkAllowCommission)
        Me.Controls.Add(Me.picBarcode)
        Me.Controls.Add(Me.txtGrossWeight)
        Me.Controls.Add(Me.txtNettWeight)
        Me.Controls.Add(Me.lblGrossWeight)
        Me.Controls.Add(Me.lblNettWeight)
        Me.Controls.Add(Me.txtOpRate)
        Me.Controls.Add(Me.txtRateValue)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.lblQtyUnit)
        Me.Controls.Add(Me.lblPerVal)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.lblPer)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.lblRate)
        Me.Controls.Add(Me.btnPicture)
        Me.Controls.Add(Me.splblOpeningBalance)
        Me.Controls.Add(Me.lblPicture)
        Me.Controls.Add(Me.splblOptions)
        Me.Controls.Add(Me.splblTax)
        Me.Controls.Add(Me.splblBehaviour)
        Me.Controls.Add(Me.splblPackaging)
        Me.Controls.Add(Me.splblAdvanced)
        Me.Controls.Add(Me.chkSetSubstituteItems)
        Me.Controls.Add(Me.lblUnit2)
        Me.Controls.Add(Me.cmbUnit2)
        Me.Controls.Add(Me.cmbUnit3)
        Me.Controls.Add(Me.lblUnit3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtModel)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.splblGeneral)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cboManufacturer)
        Me.Controls.Add(Me.cboBrand)
        Me.Controls.Add(Me.chkRateInclusiveOfVAT)
        Me.Controls.Add(Me.lblSupplierItemName)
        Me.Controls.Add(Me.cboSupplier)
        Me.Controls.Add(Me.txtSupplierItemName)
        Me.Controls.Add(Me.lblSupplier)
        Me.Controls.Add(Me.txtBin)
        Me.Controls.Add(Me.lblBin)
        Me.Controls.Add(Me.splStorage)
        Me.Controls.Add(Me.lblUnitForPrinting)
        Me.Controls.Add(Me.splblPrinting)
        Me.Controls.Add(Me.cboUnitForPrinting)
        Me.Controls.Add(Me.lblExMfgAvgContentPerPkg)
        Me.Controls.Add(Me.lblExMfgIdentificationMark)
        Me.Controls.Add(Me.txtExMfgIdentificationMark)
        Me.Controls.Add(Me.txtExMfgAvgContentPerPkg)
        Me.Controls.Add(Me.lblExMfgItemName)
        Me.Controls.Add(Me.txtExMfgItemName)
        Me.Controls.Add(Me.lblExMfgAbetment)
        Me.Controls.Add(Me.txtExMfgAbetment)
        Me.Controls.Add(Me.cboTypeOfItem)
        Me.Controls.Add(Me.lblTypeOfItem)
        Me.Controls.Add(Me.chkUseForExciseManufacturing)
        Me.Controls.Add(Me.ButtonOfficeXP21)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblConsumptionPeriod)
        Me.Controls.Add(Me.lblConsumptionOfLast)
        Me.Controls.Add(Me.txtConsumptionOfLast)
        Me.Controls.Add(Me.lblReorderPriority)
        Me.Controls.Add(Me.txtReorderRoundingLimit)
        Me.Controls.Add(Me.lblReorderQty)
        Me.Controls.Add(Me.txtReorderQty)
        Me.Controls.Add(Me.cboConsumptionPeriod)
        Me.Controls.Add(Me.cboReorderPriority)
        Me.Controls.Add(Me.lblReorderRoundingMethod)
        Me.Controls.Add(Me.lblReorderRoundingLimit)
        Me.Controls.Add(Me.cboReorderRoundingMethod)
        Me.Controls.Add(Me.seplblReorderLevel)
        Me.Controls.Add(Me.lblMOConsumptionPeriod)
        Me.Controls.Add(Me.lblMOConsumptionOfLast)
        Me.Controls.Add(Me.txtMOConsumptionOfLast)
        Me.Controls.Add(Me.lblMinOrderPriority)
        Me.Controls.Add(Me.lblMinimumQty)
        Me.Controls.Add(Me.txtMinimumQty)
        Me.Controls.Add(Me.cboMOConsumptionPeriod)
        Me.Controls.Add(Me.cboMinOrderPriority)
        Me.Controls.Add(Me.lblMinOrderRoundingMethod)
        Me.Controls.Add(Me.txtMinOrderRoundingLimit)
        Me.Controls.Add(Me.lblMinOrderRoundingLimit)
        Me.Controls.Add(Me.cboMinOrderRoundingMethod)
        Me.Controls.Add(Me.seplblMinimumOrder)
        Me.Controls.Add(Me.chkIsNonReturnable)
        Me.Controls.Add(Me.cmdOpenAttachments)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.lblLength)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.cboUnitForHeight)
        Me.Controls.Add(Me.cboUnitForWidth)
        Me.Controls.Add(Me.cboUnitForLength)
        Me.Controls.Add(Me.chkCostCentres)
        Me.Controls.Add(Me.chkAttributes)
        Me.Controls.Add(Me.cmbExpiryDateFormat)
        Me.Controls.Add(Me.lblExpiry)
        Me.Controls.Add(Me.lblMRP)
        Me.Controls.Add(Me.txtDummy1)
        Me.Controls.Add(Me.txtDummy2)
        Me.Controls.Add(Me.txtDummy3)
        Me.Controls.Add(Me.txtDummy4)
        Me.Controls.Add(Me.txtDummy5)
    End Sub

    Private WithEvents txtDummy1 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy2 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy3 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy4 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy5 As Landevel.UI.XpTextBox
End Class
