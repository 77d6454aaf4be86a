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
        '
        'Names
        '
        Me.pnlAltUnitDetails.Name = "pnlAltUnitDetails"
        Me.cmbCostMethod.Name = "cmbCostMethod"
        Me.grdAlias.Name = "grdAlias"
        Me.txtWhere.Name = "txtWhere"
        Me.txtBase.Name = "txtBase"
        Me.txtDesc.Name = "txtDesc"
        Me.chkUseExpBatch.Name = "chkUseExpBatch"
        Me.chkRejectionsAsScrap.Name = "chkRejectionsAsScrap"
        Me.chkPurchaseAsConsumed.Name = "chkPurchaseAsConsumed"
        Me.chkSalesAsMfg.Name = "chkSalesAsMfg"
        Me.chkNegativeBalance.Name = "chkNegativeBalance"
        Me.chkIgnorePhyDiff.Name = "chkIgnorePhyDiff"
        Me.chkBoM.Name = "chkBoM"
        Me.chkSetStdRate.Name = "chkSetStdRate"
        Me.chkExpiryDate.Name = "chkExpiryDate"
        Me.chkTrackMfgDate.Name = "chkTrackMfgDate"
        Me.chkMaintainBatch.Name = "chkMaintainBatch"
        Me.txtRemarks.Name = "txtRemarks"
        Me.chkSpecifyDefaultLedgers.Name = "chkSpecifyDefaultLedgers"
        Me.txtPartNo.Name = "txtPartNo"
        Me.txtName.Name = "txtName"
        Me.lblWhere.Name = "lblWhere"
        Me.lblAlt.Name = "lblAlt"
        Me.lblBase.Name = "lblBase"
        Me.lblDesc.Name = "lblDesc"
        Me.lblCostMethod.Name = "lblCostMethod"
        Me.lblTariffClass.Name = "lblTariffClass"
        Me.lblRateOfDuty.Name = "lblRateOfDuty"
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblUnits.Name = "lblUnits"
        Me.lblAltUnit.Name = "lblAltUnit"
        Me.lblUnder.Name = "lblUnder"
        Me.lblCategory.Name = "lblCategory"
        Me.lblAlias.Name = "lblAlias"
        Me.lblPartNo.Name = "lblPartNo"
        Me.lblName.Name = "lblName"
        Me.txtVat.Name = "txtVat"
        Me.Panel2.Name = "Panel2"
        Me.Label1.Name = "Label1"
        Me.chkMRPinclusiveOfVAT.Name = "chkMRPinclusiveOfVAT"
        Me.chkTrackSerialNumbers.Name = "chkTrackSerialNumbers"
        Me.lblHSNCode.Name = "lblHSNCode"
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.tblAdvancedMain.Name = "tblAdvancedMain"
        Me.cmbUnder.Name = "cmbUnder"
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbUnits.Name = "cmbUnits"
        Me.cmbAltUnit.Name = "cmbAltUnit"
        Me.txtRateOfDuty.Name = "txtRateOfDuty"
        Me.txtTariffClass.Name = "txtTariffClass"
        Me.txtMRP.Name = "txtMRP"
        Me.chkIsInactive.Name = "chkIsInactive"
        Me.chkTraderExciseDetails.Name = "chkTraderExciseDetails"
        Me.lblWarranty.Name = "lblWarranty"
        Me.cboWarranty.Name = "cboWarranty"
        Me.chkItemIsNotDiscountable.Name = "chkItemIsNotDiscountable"
        Me.cboBarcodeType.Name = "cboBarcodeType"
        Me.lblBarcodeType.Name = "lblBarcodeType"
        Me.chkAllowCommission.Name = "chkAllowCommission"
        Me.TabControl1.Name = "TabControl1"
        Me.pageGeneral.Name = "pageGeneral"
        Me.pageAdvanced.Name = "pageAdvanced"
        Me.pageAttachment.Name = "pageAttachment"
        Me.tblGeneralLeft.Name = "tblGeneralLeft"
        Me.picBarcode.Name = "picBarcode"
        Me.txtGrossWeight.Name = "txtGrossWeight"
        Me.txtNettWeight.Name = "txtNettWeight"
        Me.lblGrossWeight.Name = "lblGrossWeight"
        Me.lblNettWeight.Name = "lblNettWeight"
        Me.tblGeneralRight.Name = "tblGeneralRight"
        Me.tblGeneralMain.Name = "tblGeneralMain"
        Me.grpOpBalance.Name = "grpOpBalance"
        Me.txtOpRate.Name = "txtOpRate"
        Me.txtRateValue.Name = "txtRateValue"
        Me.txtQuantity.Name = "txtQuantity"
        Me.lblQtyUnit.Name = "lblQtyUnit"
        Me.lblPerVal.Name = "lblPerVal"
        Me.lblValue.Name = "lblValue"
        Me.lblPer.Name = "lblPer"
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblRate.Name = "lblRate"
        Me.btnPicture.Name = "btnPicture"
        Me.splblOpeningBalance.Name = "splblOpeningBalance"
        Me.lblPicture.Name = "lblPicture"
        Me.splblOptions.Name = "splblOptions"
        Me.splblTax.Name = "splblTax"
        Me.tblAdvancedRight.Name = "tblAdvancedRight"
        Me.splblBehaviour.Name = "splblBehaviour"
        Me.tblAdvancedLeft.Name = "tblAdvancedLeft"
        Me.splblPackaging.Name = "splblPackaging"
        Me.splblAdvanced.Name = "splblAdvanced"
        Me.tblOpeningBalance.Name = "tblOpeningBalance"
        Me.chkSetSubstituteItems.Name = "chkSetSubstituteItems"
        Me.lblUnit2.Name = "lblUnit2"
        Me.cmbUnit2.Name = "cmbUnit2"
        Me.cmbUnit3.Name = "cmbUnit3"
        Me.lblUnit3.Name = "lblUnit3"
        Me.pageSupplier.Name = "pageSupplier"
        Me.tblSupplierMain.Name = "tblSupplierMain"
        Me.tblSupplierLeft.Name = "tblSupplierLeft"
        Me.Label8.Name = "Label8"
        Me.txtModel.Name = "txtModel"
        Me.Label10.Name = "Label10"
        Me.splblGeneral.Name = "splblGeneral"
        Me.Label15.Name = "Label15"
        Me.cboManufacturer.Name = "cboManufacturer"
        Me.cboBrand.Name = "cboBrand"
        Me.chkRateInclusiveOfVAT.Name = "chkRateInclusiveOfVAT"
        Me.lblSupplierItemName.Name = "lblSupplierItemName"
        Me.cboSupplier.Name = "cboSupplier"
        Me.txtSupplierItemName.Name = "txtSupplierItemName"
        Me.lblSupplier.Name = "lblSupplier"
        Me.txtBin.Name = "txtBin"
        Me.lblBin.Name = "lblBin"
        Me.splStorage.Name = "splStorage"
        Me.barDockControlTop.Name = "barDockControlTop"
        Me.barDockControlBottom.Name = "barDockControlBottom"
        Me.barDockControlLeft.Name = "barDockControlLeft"
        Me.barDockControlRight.Name = "barDockControlRight"
        Me.lblUnitForPrinting.Name = "lblUnitForPrinting"
        Me.splblPrinting.Name = "splblPrinting"
        Me.cboUnitForPrinting.Name = "cboUnitForPrinting"
        Me.pageExciseManufacturing.Name = "pageExciseManufacturing"
        Me.tblExMfgMain.Name = "tblExMfgMain"
        Me.tblExMfgLeft.Name = "tblExMfgLeft"
        Me.lblExMfgAvgContentPerPkg.Name = "lblExMfgAvgContentPerPkg"
        Me.lblExMfgIdentificationMark.Name = "lblExMfgIdentificationMark"
        Me.txtExMfgIdentificationMark.Name = "txtExMfgIdentificationMark"
        Me.txtExMfgAvgContentPerPkg.Name = "txtExMfgAvgContentPerPkg"
        Me.lblExMfgItemName.Name = "lblExMfgItemName"
        Me.txtExMfgItemName.Name = "txtExMfgItemName"
        Me.lblExMfgAbetment.Name = "lblExMfgAbetment"
        Me.txtExMfgAbetment.Name = "txtExMfgAbetment"
        Me.cboTypeOfItem.Name = "cboTypeOfItem"
        Me.lblTypeOfItem.Name = "lblTypeOfItem"
        Me.chkUseForExciseManufacturing.Name = "chkUseForExciseManufacturing"
        Me.pageReorderLevel.Name = "pageReorderLevel"
        Me.ButtonOfficeXP21.Name = "ButtonOfficeXP21"
        Me.Label6.Name = "Label6"
        Me.tblReorderLevelMain.Name = "tblReorderLevelMain"
        Me.tblReorderLevelLeft.Name = "tblReorderLevelLeft"
        Me.lblConsumptionPeriod.Name = "lblConsumptionPeriod"
        Me.lblConsumptionOfLast.Name = "lblConsumptionOfLast"
        Me.txtConsumptionOfLast.Name = "txtConsumptionOfLast"
        Me.lblReorderPriority.Name = "lblReorderPriority"
        Me.txtReorderRoundingLimit.Name = "txtReorderRoundingLimit"
        Me.lblReorderQty.Name = "lblReorderQty"
        Me.txtReorderQty.Name = "txtReorderQty"
        Me.cboConsumptionPeriod.Name = "cboConsumptionPeriod"
        Me.cboReorderPriority.Name = "cboReorderPriority"
        Me.lblReorderRoundingMethod.Name = "lblReorderRoundingMethod"
        Me.lblReorderRoundingLimit.Name = "lblReorderRoundingLimit"
        Me.cboReorderRoundingMethod.Name = "cboReorderRoundingMethod"
        Me.seplblReorderLevel.Name = "seplblReorderLevel"
        Me.tblReorderLevelRight.Name = "tblReorderLevelRight"
        Me.lblMOConsumptionPeriod.Name = "lblMOConsumptionPeriod"
        Me.lblMOConsumptionOfLast.Name = "lblMOConsumptionOfLast"
        Me.txtMOConsumptionOfLast.Name = "txtMOConsumptionOfLast"
        Me.lblMinOrderPriority.Name = "lblMinOrderPriority"
        Me.lblMinimumQty.Name = "lblMinimumQty"
        Me.txtMinimumQty.Name = "txtMinimumQty"
        Me.cboMOConsumptionPeriod.Name = "cboMOConsumptionPeriod"
        Me.cboMinOrderPriority.Name = "cboMinOrderPriority"
        Me.lblMinOrderRoundingMethod.Name = "lblMinOrderRoundingMethod"
        Me.txtMinOrderRoundingLimit.Name = "txtMinOrderRoundingLimit"
        Me.lblMinOrderRoundingLimit.Name = "lblMinOrderRoundingLimit"
        Me.cboMinOrderRoundingMethod.Name = "cboMinOrderRoundingMethod"
        Me.seplblMinimumOrder.Name = "seplblMinimumOrder"
        Me.chkIsNonReturnable.Name = "chkIsNonReturnable"
        Me.cmdOpenAttachments.Name = "cmdOpenAttachments"
        Me.lblHeight.Name = "lblHeight"
        Me.lblWidth.Name = "lblWidth"
        Me.lblLength.Name = "lblLength"
        Me.txtHeight.Name = "txtHeight"
        Me.txtWidth.Name = "txtWidth"
        Me.txtLength.Name = "txtLength"
        Me.cboUnitForHeight.Name = "cboUnitForHeight"
        Me.cboUnitForWidth.Name = "cboUnitForWidth"
        Me.cboUnitForLength.Name = "cboUnitForLength"
        Me.chkCostCentres.Name = "chkCostCentres"
        Me.chkAttributes.Name = "chkAttributes"
        Me.cmbExpiryDateFormat.Name = "cmbExpiryDateFormat"
        Me.lblExpiry.Name = "lblExpiry"
        Me.pnlExpiry.Name = "pnlExpiry"
        Me.tblExpiryFormat.Name = "tblExpiryFormat"
        Me.lblMRP.Name = "lblMRP"
        Me.txtDummy1.Name = "txtDummy1"
        Me.txtDummy2.Name = "txtDummy2"
        Me.txtDummy3.Name = "txtDummy3"
        Me.txtDummy4.Name = "txtDummy4"
        Me.txtDummy5.Name = "txtDummy5"
        '
        'TabControl1
        '
        Me.pageGeneral.Text = "General"
        Me.pageGeneral.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.pageGeneral)
        Me.pageAdvanced.Text = "Advanced"
        Me.pageAdvanced.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.pageAdvanced)
        Me.pageExciseManufacturing.Text = "Excise Manufacturing"
        Me.pageExciseManufacturing.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.pageExciseManufacturing)
        Me.pageSupplier.Text = "Supplier"
        Me.pageSupplier.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.pageSupplier)
        Me.pageAttachment.Text = "Attachments"
        Me.pageAttachment.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.pageAttachment)
        Me.pageReorderLevel.Text = "Reorder Level"
        Me.pageReorderLevel.AutoScroll = True
        Me.TabControl1.TabPages.Add(Me.pageReorderLevel)
        Me.TabControl1.Size = New System.Drawing.Size(940, 620)
        '
        'pageGeneral: the item's fields, the opening balance under them, then tax and packaging
        '
        Me.tblGeneralMain.ColumnCount = 1
        Me.tblGeneralMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblGeneralMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.tblGeneralMain.AutoSize = True
        Me.pageGeneral.Controls.Add(Me.tblGeneralMain)
        Me.Panel2.AutoSize = True
        Me.Panel2.Controls.Add(Me.tblGeneralLeft)
        Me.tblGeneralMain.Controls.Add(Me.Panel2, 0, 0)
        Me.tblGeneralMain.Controls.Add(Me.tblGeneralRight, 0, 3)
        Me.tblGeneralMain.SetColumnSpan(Me.tblGeneralRight, 4)
        Me.tblGeneralMain.Controls.Add(Me.splblOpeningBalance, 0, 1)
        Me.tblGeneralMain.SetColumnSpan(Me.splblOpeningBalance, 4)
        Me.grpOpBalance.AutoSize = True
        Me.grpOpBalance.Controls.Add(Me.tblOpeningBalance)
        Me.tblGeneralMain.Controls.Add(Me.grpOpBalance, 0, 2)
        Me.tblGeneralMain.SetColumnSpan(Me.grpOpBalance, 4)
        Me.tblGeneralLeft.ColumnCount = 3
        Me.tblGeneralLeft.AutoSize = True
        Me.tblGeneralLeft.Controls.Add(Me.splblGeneral, 0, 0)
        Me.tblGeneralLeft.SetColumnSpan(Me.splblGeneral, 3)
        Me.tblGeneralLeft.Controls.Add(Me.lblName, 0, 1)
        Me.tblGeneralLeft.Controls.Add(Me.txtName, 1, 1)
        Me.tblGeneralLeft.Controls.Add(Me.lblPartNo, 0, 2)
        Me.tblGeneralLeft.Controls.Add(Me.txtPartNo, 1, 2)
        Me.tblGeneralLeft.Controls.Add(Me.Label8, 0, 3)
        Me.tblGeneralLeft.Controls.Add(Me.txtModel, 1, 3)
        Me.tblGeneralLeft.Controls.Add(Me.lblSupplier, 0, 4)
        Me.tblGeneralLeft.Controls.Add(Me.cboSupplier, 1, 4)
        Me.tblGeneralLeft.Controls.Add(Me.lblSupplierItemName, 0, 5)
        Me.tblGeneralLeft.Controls.Add(Me.txtSupplierItemName, 1, 5)
        Me.tblGeneralLeft.Controls.Add(Me.lblAlias, 0, 6)
        Me.tblGeneralLeft.Controls.Add(Me.grdAlias, 1, 6)
        Me.tblGeneralLeft.Controls.Add(Me.Label10, 0, 7)
        Me.tblGeneralLeft.Controls.Add(Me.cboBrand, 1, 7)
        Me.tblGeneralLeft.Controls.Add(Me.Label15, 0, 8)
        Me.tblGeneralLeft.Controls.Add(Me.cboManufacturer, 1, 8)
        Me.tblGeneralLeft.Controls.Add(Me.lblDesc, 0, 9)
        Me.tblGeneralLeft.Controls.Add(Me.txtDesc, 1, 9)
        Me.tblGeneralLeft.Controls.Add(Me.lblRemarks, 0, 10)
        Me.tblGeneralLeft.Controls.Add(Me.txtRemarks, 1, 10)
        Me.tblGeneralLeft.Controls.Add(Me.lblWarranty, 0, 11)
        Me.tblGeneralLeft.Controls.Add(Me.cboWarranty, 1, 11)
        Me.tblGeneralLeft.Controls.Add(Me.lblBarcodeType, 0, 12)
        Me.tblGeneralLeft.Controls.Add(Me.cboBarcodeType, 1, 12)
        Me.tblGeneralLeft.Controls.Add(Me.picBarcode, 1, 13)
        Me.grdAlias.Size = New System.Drawing.Size(250, 60)
        Me.picBarcode.Size = New System.Drawing.Size(250, 40)
        Me.tblGeneralRight.ColumnCount = 3
        Me.tblGeneralRight.AutoSize = True
        Me.tblGeneralRight.Controls.Add(Me.splblTax, 0, 0)
        Me.tblGeneralRight.SetColumnSpan(Me.splblTax, 3)
        Me.tblGeneralRight.Controls.Add(Me.Label1, 0, 1)
        Me.tblGeneralRight.Controls.Add(Me.txtVat, 1, 1)
        Me.tblGeneralRight.Controls.Add(Me.lblHSNCode, 0, 2)
        Me.tblGeneralRight.Controls.Add(Me.txtHSNCode, 1, 2)
        Me.tblGeneralRight.Controls.Add(Me.lblMRP, 0, 3)
        Me.tblGeneralRight.Controls.Add(Me.txtMRP, 1, 3)
        Me.tblGeneralRight.Controls.Add(Me.chkMRPinclusiveOfVAT, 1, 4)
        Me.tblGeneralRight.Controls.Add(Me.chkRateInclusiveOfVAT, 1, 5)
        Me.tblGeneralRight.Controls.Add(Me.splblPackaging, 0, 6)
        Me.tblGeneralRight.SetColumnSpan(Me.splblPackaging, 3)
        Me.tblGeneralRight.Controls.Add(Me.lblGrossWeight, 0, 7)
        Me.tblGeneralRight.Controls.Add(Me.txtGrossWeight, 1, 7)
        Me.tblGeneralRight.Controls.Add(Me.lblNettWeight, 0, 8)
        Me.tblGeneralRight.Controls.Add(Me.txtNettWeight, 1, 8)
        Me.tblGeneralRight.Controls.Add(Me.lblHeight, 0, 9)
        Me.tblGeneralRight.Controls.Add(Me.txtHeight, 1, 9)
        Me.tblGeneralRight.Controls.Add(Me.cboUnitForHeight, 2, 9)
        Me.tblGeneralRight.Controls.Add(Me.lblWidth, 0, 10)
        Me.tblGeneralRight.Controls.Add(Me.txtWidth, 1, 10)
        Me.tblGeneralRight.Controls.Add(Me.cboUnitForWidth, 2, 10)
        Me.tblGeneralRight.Controls.Add(Me.lblLength, 0, 11)
        Me.tblGeneralRight.Controls.Add(Me.txtLength, 1, 11)
        Me.tblGeneralRight.Controls.Add(Me.cboUnitForLength, 2, 11)
        Me.tblGeneralRight.Controls.Add(Me.splblPrinting, 0, 12)
        Me.tblGeneralRight.SetColumnSpan(Me.splblPrinting, 3)
        Me.tblGeneralRight.Controls.Add(Me.lblUnitForPrinting, 0, 13)
        Me.tblGeneralRight.Controls.Add(Me.cboUnitForPrinting, 1, 13)
        Me.tblGeneralRight.Controls.Add(Me.lblPicture, 0, 14)
        Me.tblGeneralRight.Controls.Add(Me.btnPicture, 1, 14)
        Me.tblOpeningBalance.ColumnCount = 7
        Me.tblOpeningBalance.AutoSize = True
        Me.tblOpeningBalance.Controls.Add(Me.txtQuantity, 0, 0)
        Me.tblOpeningBalance.Controls.Add(Me.txtOpRate, 2, 0)
        Me.tblOpeningBalance.Controls.Add(Me.lblPer, 4, 0)
        Me.tblOpeningBalance.Controls.Add(Me.lblPerVal, 5, 0)
        Me.tblOpeningBalance.Controls.Add(Me.txtRateValue, 6, 0)
        Me.tblOpeningBalance.Controls.Add(Me.lblQuantity, 0, 1)
        Me.tblOpeningBalance.Controls.Add(Me.lblQtyUnit, 1, 1)
        Me.tblOpeningBalance.Controls.Add(Me.lblRate, 2, 1)
        Me.tblOpeningBalance.Controls.Add(Me.lblValue, 6, 1)
        '
        'pageAdvanced: units and grouping on the left, options and behaviour on the right
        '
        Me.tblAdvancedMain.ColumnCount = 2
        Me.tblAdvancedMain.AutoSize = True
        Me.pageAdvanced.Controls.Add(Me.tblAdvancedMain)
        Me.tblAdvancedMain.Controls.Add(Me.tblAdvancedLeft, 0, 0)
        Me.tblAdvancedMain.Controls.Add(Me.tblAdvancedRight, 1, 0)
        Me.tblAdvancedLeft.ColumnCount = 3
        Me.tblAdvancedLeft.AutoSize = True
        Me.tblAdvancedLeft.Controls.Add(Me.splblAdvanced, 0, 0)
        Me.tblAdvancedLeft.SetColumnSpan(Me.splblAdvanced, 3)
        Me.tblAdvancedLeft.Controls.Add(Me.lblUnits, 0, 1)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbUnits, 1, 1)
        Me.tblAdvancedLeft.Controls.Add(Me.lblAltUnit, 0, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbAltUnit, 1, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.lblCategory, 0, 3)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbCategory, 1, 3)
        Me.tblAdvancedLeft.Controls.Add(Me.lblUnder, 0, 4)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbUnder, 1, 4)
        Me.tblAdvancedLeft.Controls.Add(Me.lblUnit2, 0, 5)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbUnit2, 1, 5)
        Me.tblAdvancedLeft.Controls.Add(Me.lblUnit3, 0, 6)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbUnit3, 1, 6)
        Me.tblAdvancedLeft.Controls.Add(Me.lblBase, 0, 7)
        Me.tblAdvancedLeft.Controls.Add(Me.txtBase, 1, 7)
        Me.tblAdvancedLeft.Controls.Add(Me.lblWhere, 0, 8)
        Me.tblAdvancedLeft.Controls.Add(Me.txtWhere, 1, 8)
        Me.tblAdvancedLeft.Controls.Add(Me.lblAlt, 0, 9)
        Me.tblAdvancedLeft.Controls.Add(Me.pnlAltUnitDetails, 1, 9)
        Me.tblAdvancedLeft.Controls.Add(Me.lblTariffClass, 0, 10)
        Me.tblAdvancedLeft.Controls.Add(Me.txtTariffClass, 1, 10)
        Me.tblAdvancedLeft.Controls.Add(Me.lblRateOfDuty, 0, 11)
        Me.tblAdvancedLeft.Controls.Add(Me.txtRateOfDuty, 1, 11)
        Me.tblAdvancedLeft.Controls.Add(Me.lblCostMethod, 0, 12)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbCostMethod, 1, 12)
        Me.tblAdvancedLeft.Controls.Add(Me.lblExpiry, 0, 13)
        Me.tblAdvancedLeft.Controls.Add(Me.pnlExpiry, 1, 13)
        Me.tblAdvancedLeft.Controls.Add(Me.splStorage, 0, 14)
        Me.tblAdvancedLeft.SetColumnSpan(Me.splStorage, 3)
        Me.tblAdvancedLeft.Controls.Add(Me.lblBin, 0, 15)
        Me.tblAdvancedLeft.Controls.Add(Me.txtBin, 1, 15)
        Me.pnlAltUnitDetails.AutoSize = True
        Me.pnlExpiry.AutoSize = True
        Me.tblExpiryFormat.AutoSize = True
        Me.tblExpiryFormat.Controls.Add(Me.cmbExpiryDateFormat, 0, 0)
        Me.pnlExpiry.Controls.Add(Me.tblExpiryFormat)
        Me.tblAdvancedRight.ColumnCount = 1
        Me.tblAdvancedRight.AutoSize = True
        Me.tblAdvancedRight.Controls.Add(Me.splblOptions)
        Me.tblAdvancedRight.Controls.Add(Me.chkMaintainBatch)
        Me.tblAdvancedRight.Controls.Add(Me.chkTrackMfgDate)
        Me.tblAdvancedRight.Controls.Add(Me.chkExpiryDate)
        Me.tblAdvancedRight.Controls.Add(Me.chkUseExpBatch)
        Me.tblAdvancedRight.Controls.Add(Me.chkTrackSerialNumbers)
        Me.tblAdvancedRight.Controls.Add(Me.chkBoM)
        Me.tblAdvancedRight.Controls.Add(Me.chkSetStdRate)
        Me.tblAdvancedRight.Controls.Add(Me.chkSpecifyDefaultLedgers)
        Me.tblAdvancedRight.Controls.Add(Me.chkSetSubstituteItems)
        Me.tblAdvancedRight.Controls.Add(Me.chkAttributes)
        Me.tblAdvancedRight.Controls.Add(Me.chkCostCentres)
        Me.tblAdvancedRight.Controls.Add(Me.chkTraderExciseDetails)
        Me.tblAdvancedRight.Controls.Add(Me.splblBehaviour)
        Me.tblAdvancedRight.Controls.Add(Me.chkNegativeBalance)
        Me.tblAdvancedRight.Controls.Add(Me.chkIgnorePhyDiff)
        Me.tblAdvancedRight.Controls.Add(Me.chkSalesAsMfg)
        Me.tblAdvancedRight.Controls.Add(Me.chkPurchaseAsConsumed)
        Me.tblAdvancedRight.Controls.Add(Me.chkRejectionsAsScrap)
        Me.tblAdvancedRight.Controls.Add(Me.chkItemIsNotDiscountable)
        Me.tblAdvancedRight.Controls.Add(Me.chkAllowCommission)
        Me.tblAdvancedRight.Controls.Add(Me.chkIsNonReturnable)
        Me.tblAdvancedRight.Controls.Add(Me.chkIsInactive)
        '
        'pageExciseManufacturing
        '
        Me.tblExMfgMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pageExciseManufacturing.Controls.Add(Me.tblExMfgMain)
        Me.tblExMfgMain.Controls.Add(Me.tblExMfgLeft, 0, 0)
        Me.tblExMfgLeft.ColumnCount = 3
        Me.tblExMfgLeft.AutoSize = True
        Me.tblExMfgLeft.Controls.Add(Me.chkUseForExciseManufacturing, 0, 0)
        Me.tblExMfgLeft.SetColumnSpan(Me.chkUseForExciseManufacturing, 3)
        Me.tblExMfgLeft.Controls.Add(Me.lblExMfgItemName, 0, 1)
        Me.tblExMfgLeft.Controls.Add(Me.txtExMfgItemName, 1, 1)
        Me.tblExMfgLeft.Controls.Add(Me.lblTypeOfItem, 0, 2)
        Me.tblExMfgLeft.Controls.Add(Me.cboTypeOfItem, 1, 2)
        Me.tblExMfgLeft.Controls.Add(Me.lblExMfgAbetment, 0, 3)
        Me.tblExMfgLeft.Controls.Add(Me.txtExMfgAbetment, 1, 3)
        Me.tblExMfgLeft.Controls.Add(Me.lblExMfgIdentificationMark, 0, 4)
        Me.tblExMfgLeft.Controls.Add(Me.txtExMfgIdentificationMark, 1, 4)
        Me.tblExMfgLeft.Controls.Add(Me.lblExMfgAvgContentPerPkg, 0, 5)
        Me.tblExMfgLeft.Controls.Add(Me.txtExMfgAvgContentPerPkg, 1, 5)
        '
        'pageSupplier, pageAttachment
        '
        Me.tblSupplierMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSupplierMain.Controls.Add(Me.tblSupplierLeft, 0, 0)
        Me.pageSupplier.Controls.Add(Me.tblSupplierMain)
        Me.cmdOpenAttachments.Location = New System.Drawing.Point(8, 8)
        Me.cmdOpenAttachments.AutoSize = True
        Me.pageAttachment.Controls.Add(Me.cmdOpenAttachments)
        '
        'pageReorderLevel: reorder level fields, then minimum order fields; the navigators go in columns 2 and 4
        '
        Me.tblReorderLevelMain.ColumnCount = 5
        Me.tblReorderLevelMain.RowCount = 8
        Me.tblReorderLevelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pageReorderLevel.Controls.Add(Me.tblReorderLevelMain)
        Me.tblReorderLevelMain.Controls.Add(Me.tblReorderLevelLeft, 0, 0)
        Me.tblReorderLevelMain.SetRowSpan(Me.tblReorderLevelLeft, 8)
        Me.tblReorderLevelMain.Controls.Add(Me.tblReorderLevelRight, 3, 0)
        Me.tblReorderLevelMain.SetRowSpan(Me.tblReorderLevelRight, 8)
        Me.tblReorderLevelLeft.ColumnCount = 2
        Me.tblReorderLevelLeft.AutoSize = True
        Me.tblReorderLevelLeft.Controls.Add(Me.seplblReorderLevel, 0, 0)
        Me.tblReorderLevelLeft.SetColumnSpan(Me.seplblReorderLevel, 2)
        Me.tblReorderLevelLeft.Controls.Add(Me.lblReorderPriority, 0, 1)
        Me.tblReorderLevelLeft.Controls.Add(Me.cboReorderPriority, 1, 1)
        Me.tblReorderLevelLeft.Controls.Add(Me.lblConsumptionOfLast, 0, 2)
        Me.tblReorderLevelLeft.Controls.Add(Me.txtConsumptionOfLast, 1, 2)
        Me.tblReorderLevelLeft.Controls.Add(Me.lblConsumptionPeriod, 0, 3)
        Me.tblReorderLevelLeft.Controls.Add(Me.cboConsumptionPeriod, 1, 3)
        Me.tblReorderLevelLeft.Controls.Add(Me.lblReorderRoundingMethod, 0, 4)
        Me.tblReorderLevelLeft.Controls.Add(Me.cboReorderRoundingMethod, 1, 4)
        Me.tblReorderLevelLeft.Controls.Add(Me.lblReorderRoundingLimit, 0, 5)
        Me.tblReorderLevelLeft.Controls.Add(Me.txtReorderRoundingLimit, 1, 5)
        Me.tblReorderLevelLeft.Controls.Add(Me.lblReorderQty, 0, 6)
        Me.tblReorderLevelLeft.Controls.Add(Me.txtReorderQty, 1, 6)
        Me.tblReorderLevelRight.ColumnCount = 2
        Me.tblReorderLevelRight.AutoSize = True
        Me.tblReorderLevelRight.Controls.Add(Me.seplblMinimumOrder, 0, 0)
        Me.tblReorderLevelRight.SetColumnSpan(Me.seplblMinimumOrder, 2)
        Me.tblReorderLevelRight.Controls.Add(Me.lblMinOrderPriority, 0, 1)
        Me.tblReorderLevelRight.Controls.Add(Me.cboMinOrderPriority, 1, 1)
        Me.tblReorderLevelRight.Controls.Add(Me.lblMOConsumptionOfLast, 0, 2)
        Me.tblReorderLevelRight.Controls.Add(Me.txtMOConsumptionOfLast, 1, 2)
        Me.tblReorderLevelRight.Controls.Add(Me.lblMOConsumptionPeriod, 0, 3)
        Me.tblReorderLevelRight.Controls.Add(Me.cboMOConsumptionPeriod, 1, 3)
        Me.tblReorderLevelRight.Controls.Add(Me.lblMinOrderRoundingMethod, 0, 4)
        Me.tblReorderLevelRight.Controls.Add(Me.cboMinOrderRoundingMethod, 1, 4)
        Me.tblReorderLevelRight.Controls.Add(Me.lblMinOrderRoundingLimit, 0, 5)
        Me.tblReorderLevelRight.Controls.Add(Me.txtMinOrderRoundingLimit, 1, 5)
        Me.tblReorderLevelRight.Controls.Add(Me.lblMinimumQty, 0, 6)
        Me.tblReorderLevelRight.Controls.Add(Me.txtMinimumQty, 1, 6)
        '
        'Texts
        '
        Me.splblOpeningBalance.Text = "Opening Balance"
        Me.splblOpeningBalance.AutoSize = True
        Me.splblGeneral.Text = "General"
        Me.splblGeneral.AutoSize = True
        Me.lblName.Text = "Name"
        Me.lblName.AutoSize = True
        Me.lblPartNo.Text = "Part No."
        Me.lblPartNo.AutoSize = True
        Me.Label8.Text = "Model"
        Me.Label8.AutoSize = True
        Me.lblSupplier.Text = "Supplier"
        Me.lblSupplier.AutoSize = True
        Me.lblSupplierItemName.Text = "Supplier's Item Name"
        Me.lblSupplierItemName.AutoSize = True
        Me.lblAlias.Text = "Alias"
        Me.lblAlias.AutoSize = True
        Me.Label10.Text = "Brand"
        Me.Label10.AutoSize = True
        Me.Label15.Text = "Manufacturer"
        Me.Label15.AutoSize = True
        Me.lblDesc.Text = "Description"
        Me.lblDesc.AutoSize = True
        Me.lblRemarks.Text = "Remarks"
        Me.lblRemarks.AutoSize = True
        Me.lblWarranty.Text = "Warranty"
        Me.lblWarranty.AutoSize = True
        Me.lblBarcodeType.Text = "Barcode Type"
        Me.lblBarcodeType.AutoSize = True
        Me.splblTax.Text = "Tax"
        Me.splblTax.AutoSize = True
        Me.Label1.Text = "VAT %"
        Me.Label1.AutoSize = True
        Me.lblHSNCode.Text = "HSN Code"
        Me.lblHSNCode.AutoSize = True
        Me.lblMRP.Text = "MRP"
        Me.lblMRP.AutoSize = True
        Me.chkMRPinclusiveOfVAT.Text = "MRP inclusive of VAT"
        Me.chkMRPinclusiveOfVAT.AutoSize = True
        Me.chkRateInclusiveOfVAT.Text = "Rate inclusive of VAT"
        Me.chkRateInclusiveOfVAT.AutoSize = True
        Me.splblPackaging.Text = "Packaging"
        Me.splblPackaging.AutoSize = True
        Me.lblGrossWeight.Text = "Gross Weight"
        Me.lblGrossWeight.AutoSize = True
        Me.lblNettWeight.Text = "Nett Weight"
        Me.lblNettWeight.AutoSize = True
        Me.lblHeight.Text = "Height"
        Me.lblHeight.AutoSize = True
        Me.lblWidth.Text = "Width"
        Me.lblWidth.AutoSize = True
        Me.lblLength.Text = "Length"
        Me.lblLength.AutoSize = True
        Me.splblPrinting.Text = "Printing"
        Me.splblPrinting.AutoSize = True
        Me.lblUnitForPrinting.Text = "Unit for Printing"
        Me.lblUnitForPrinting.AutoSize = True
        Me.lblPicture.Text = "Picture"
        Me.lblPicture.AutoSize = True
        Me.btnPicture.Text = "Picture..."
        Me.btnPicture.AutoSize = True
        Me.lblPer.Text = "per"
        Me.lblPer.AutoSize = True
        Me.lblQuantity.Text = "Quantity"
        Me.lblQuantity.AutoSize = True
        Me.lblRate.Text = "Rate"
        Me.lblRate.AutoSize = True
        Me.lblValue.Text = "Value"
        Me.lblValue.AutoSize = True
        Me.splblAdvanced.Text = "Units and Grouping"
        Me.splblAdvanced.AutoSize = True
        Me.lblUnits.Text = "Units"
        Me.lblUnits.AutoSize = True
        Me.lblAltUnit.Text = "Alternate Units"
        Me.lblAltUnit.AutoSize = True
        Me.lblCategory.Text = "Category"
        Me.lblCategory.AutoSize = True
        Me.lblUnder.Text = "Under"
        Me.lblUnder.AutoSize = True
        Me.lblUnit2.Text = "Unit 2"
        Me.lblUnit2.AutoSize = True
        Me.lblUnit3.Text = "Unit 3"
        Me.lblUnit3.AutoSize = True
        Me.lblBase.Text = "Base Units"
        Me.lblBase.AutoSize = True
        Me.lblWhere.Text = "Where"
        Me.lblWhere.AutoSize = True
        Me.lblAlt.Text = "Alternate Unit Details"
        Me.lblAlt.AutoSize = True
        Me.lblTariffClass.Text = "Tariff Classification"
        Me.lblTariffClass.AutoSize = True
        Me.lblRateOfDuty.Text = "Rate of Duty"
        Me.lblRateOfDuty.AutoSize = True
        Me.lblCostMethod.Text = "Costing Method"
        Me.lblCostMethod.AutoSize = True
        Me.lblExpiry.Text = "Expiry Date Format"
        Me.lblExpiry.AutoSize = True
        Me.splStorage.Text = "Storage"
        Me.splStorage.AutoSize = True
        Me.lblBin.Text = "Bin"
        Me.lblBin.AutoSize = True
        Me.splblOptions.Text = "Options"
        Me.splblOptions.AutoSize = True
        Me.chkMaintainBatch.Text = "Maintain in Batches"
        Me.chkMaintainBatch.AutoSize = True
        Me.chkTrackMfgDate.Text = "Track Date of Manufacture"
        Me.chkTrackMfgDate.AutoSize = True
        Me.chkExpiryDate.Text = "Use Expiry Dates"
        Me.chkExpiryDate.AutoSize = True
        Me.chkUseExpBatch.Text = "Use Expired Batches"
        Me.chkUseExpBatch.AutoSize = True
        Me.chkTrackSerialNumbers.Text = "Track Serial Numbers"
        Me.chkTrackSerialNumbers.AutoSize = True
        Me.chkBoM.Text = "Set Components (BOM)"
        Me.chkBoM.AutoSize = True
        Me.chkSetStdRate.Text = "Set Standard Rates"
        Me.chkSetStdRate.AutoSize = True
        Me.chkSpecifyDefaultLedgers.Text = "Specify Default Ledgers"
        Me.chkSpecifyDefaultLedgers.AutoSize = True
        Me.chkSetSubstituteItems.Text = "Set Substitute Items"
        Me.chkSetSubstituteItems.AutoSize = True
        Me.chkAttributes.Text = "Set Attributes"
        Me.chkAttributes.AutoSize = True
        Me.chkCostCentres.Text = "Use Cost Centres"
        Me.chkCostCentres.AutoSize = True
        Me.chkTraderExciseDetails.Text = "Trader Excise Details"
        Me.chkTraderExciseDetails.AutoSize = True
        Me.splblBehaviour.Text = "Behaviour"
        Me.splblBehaviour.AutoSize = True
        Me.chkNegativeBalance.Text = "Allow Negative Balance"
        Me.chkNegativeBalance.AutoSize = True
        Me.chkIgnorePhyDiff.Text = "Ignore Differences due to Physical Counting"
        Me.chkIgnorePhyDiff.AutoSize = True
        Me.chkSalesAsMfg.Text = "Treat Sales as Manufactured"
        Me.chkSalesAsMfg.AutoSize = True
        Me.chkPurchaseAsConsumed.Text = "Treat Purchases as Consumed"
        Me.chkPurchaseAsConsumed.AutoSize = True
        Me.chkRejectionsAsScrap.Text = "Treat Rejections as Scrap"
        Me.chkRejectionsAsScrap.AutoSize = True
        Me.chkItemIsNotDiscountable.Text = "Item is not Discountable"
        Me.chkItemIsNotDiscountable.AutoSize = True
        Me.chkAllowCommission.Text = "Allow Commission"
        Me.chkAllowCommission.AutoSize = True
        Me.chkIsNonReturnable.Text = "Non-returnable"
        Me.chkIsNonReturnable.AutoSize = True
        Me.chkIsInactive.Text = "Inactive"
        Me.chkIsInactive.AutoSize = True
        Me.chkUseForExciseManufacturing.Text = "Use for Excise Manufacturing"
        Me.chkUseForExciseManufacturing.AutoSize = True
        Me.lblExMfgItemName.Text = "Item Name"
        Me.lblExMfgItemName.AutoSize = True
        Me.lblTypeOfItem.Text = "Type of Item"
        Me.lblTypeOfItem.AutoSize = True
        Me.lblExMfgAbetment.Text = "Abetment %"
        Me.lblExMfgAbetment.AutoSize = True
        Me.lblExMfgIdentificationMark.Text = "Identification Mark"
        Me.lblExMfgIdentificationMark.AutoSize = True
        Me.lblExMfgAvgContentPerPkg.Text = "Average Content per Package"
        Me.lblExMfgAvgContentPerPkg.AutoSize = True
        Me.cmdOpenAttachments.Text = "Open Attachments"
        Me.cmdOpenAttachments.AutoSize = True
        Me.seplblReorderLevel.Text = "Reorder Level"
        Me.seplblReorderLevel.AutoSize = True
        Me.lblReorderPriority.Text = "Priority"
        Me.lblReorderPriority.AutoSize = True
        Me.lblConsumptionOfLast.Text = "Consumption of Last"
        Me.lblConsumptionOfLast.AutoSize = True
        Me.lblConsumptionPeriod.Text = "Consumption Period"
        Me.lblConsumptionPeriod.AutoSize = True
        Me.lblReorderRoundingMethod.Text = "Rounding Method"
        Me.lblReorderRoundingMethod.AutoSize = True
        Me.lblReorderRoundingLimit.Text = "Rounding Limit"
        Me.lblReorderRoundingLimit.AutoSize = True
        Me.lblReorderQty.Text = "Reorder Quantity"
        Me.lblReorderQty.AutoSize = True
        Me.seplblMinimumOrder.Text = "Minimum Order"
        Me.seplblMinimumOrder.AutoSize = True
        Me.lblMinOrderPriority.Text = "Priority"
        Me.lblMinOrderPriority.AutoSize = True
        Me.lblMOConsumptionOfLast.Text = "Consumption of Last"
        Me.lblMOConsumptionOfLast.AutoSize = True
        Me.lblMOConsumptionPeriod.Text = "Consumption Period"
        Me.lblMOConsumptionPeriod.AutoSize = True
        Me.lblMinOrderRoundingMethod.Text = "Rounding Method"
        Me.lblMinOrderRoundingMethod.AutoSize = True
        Me.lblMinOrderRoundingLimit.Text = "Rounding Limit"
        Me.lblMinOrderRoundingLimit.AutoSize = True
        Me.lblMinimumQty.Text = "Minimum Quantity"
        Me.lblMinimumQty.AutoSize = True
        Me.txtName.Width = 250
        Me.txtPartNo.Width = 250
        Me.txtModel.Width = 250
        Me.cboSupplier.Width = 250
        Me.txtSupplierItemName.Width = 250
        Me.cboBrand.Width = 250
        Me.cboManufacturer.Width = 250
        Me.txtDesc.Width = 250
        Me.txtRemarks.Width = 250
        Me.cboWarranty.Width = 250
        Me.cmbUnits.Width = 250
        Me.cmbAltUnit.Width = 250
        Me.cmbCategory.Width = 250
        Me.cmbUnder.Width = 250
        Me.cmbCostMethod.Width = 250
        Me.txtExMfgItemName.Width = 250
        Me.cboTypeOfItem.Width = 250
        '
        'frmStkItem
        '
        Me.Name = "frmStkItem"
        Me.Text = "Stock Item"
        Me.Controls.Add(Me.TabControl1)
    End Sub

    Private WithEvents txtDummy1 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy2 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy3 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy4 As Landevel.UI.XpTextBox
    Private WithEvents txtDummy5 As Landevel.UI.XpTextBox
End Class
