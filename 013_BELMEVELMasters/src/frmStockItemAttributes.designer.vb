Imports Landevel.UI
Imports BELMEVEL.UI.Controls

Partial Class frmStockItemAttributes
#Region "##### Windows Form Designer generated code #####"
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(Disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtName = New Landevel.UI.XpTextBoxFilter()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtDummy1 = New Landevel.UI.XpTextBox()
        Me.txtDummy2 = New Landevel.UI.XpTextBox()
        Me.txtDummy3 = New Landevel.UI.XpTextBox()
        Me.txtDummy4 = New Landevel.UI.XpTextBox()
        Me.txtDummy5 = New Landevel.UI.XpTextBox()
        Me.txtDummy6 = New Landevel.UI.XpTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.lblAttributes = New System.Windows.Forms.Label()
        Me.pnlExample = New System.Windows.Forms.Panel()
        Me.trvExample = New Syncfusion.Windows.Forms.Tools.TreeViewAdv()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pageGeneral = New System.Windows.Forms.TabPage()
        Me.tblGeneralMain = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.tblGeneralLeft = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.lblUnder = New System.Windows.Forms.Label()
        Me.txtBin = New Landevel.UI.XpTextBoxFilter()
        Me.cmbUnder = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cmbCategory = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.cmbUnits = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblAltUnit = New System.Windows.Forms.Label()
        Me.cmbAltUnit = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.pnlAltUnitDetails = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.txtBase = New Landevel.UI.XpTextBoxFilter()
        Me.lblAlt = New System.Windows.Forms.Label()
        Me.txtWhere = New Landevel.UI.XpTextBoxFilter()
        Me.lblWhere = New System.Windows.Forms.Label()
        Me.lblPicture = New System.Windows.Forms.Label()
        Me.btnPicture = New DORLEVIA.ButtonOfficeXP2()
        Me.lblBin = New System.Windows.Forms.Label()
        Me.tblGeneralRight = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.chkItemIsNotDiscountable = New Landevel.UI.XpCheckBox()
        Me.lblWarranty = New System.Windows.Forms.Label()
        Me.chkUseExpBatch = New Landevel.UI.XpCheckBox()
        Me.cboWarranty = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblBarcodeType = New System.Windows.Forms.Label()
        Me.cboBarcodeType = New BELMEVEL.UI.Controls.BarcodeComboBox()
        Me.chkTrackMfgDate = New Landevel.UI.XpCheckBox()
        Me.chkExpiryDate = New Landevel.UI.XpCheckBox()
        Me.chkMaintainBatch = New Landevel.UI.XpCheckBox()
        Me.chkTrackSerialNumbers = New Landevel.UI.XpCheckBox()
        Me.chkAllowCommission = New Landevel.UI.XpCheckBox()
        Me.lblCostMethod = New System.Windows.Forms.Label()
        Me.cmbCostMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.splblOptions = New Global.SeparatorLabel()
        Me.pageAdvanced = New System.Windows.Forms.TabPage()
        Me.tblAdvancedMain = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.tblAdvancedRight = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.chkSetSubstituteItems = New Landevel.UI.XpCheckBox()
        Me.txtRemarks = New Landevel.UI.XpTextBoxFilter()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.chkRejectionsAsScrap = New Landevel.UI.XpCheckBox()
        Me.txtDesc = New Landevel.UI.XpTextBoxFilter()
        Me.lblDesc = New System.Windows.Forms.Label()
        Me.chkIsInactive = New Landevel.UI.XpCheckBox()
        Me.chkSetStdRate = New Landevel.UI.XpCheckBox()
        Me.chkPurchaseAsConsumed = New Landevel.UI.XpCheckBox()
        Me.chkSpecifyDefaultLedgers = New Landevel.UI.XpCheckBox()
        Me.chkSalesAsMfg = New Landevel.UI.XpCheckBox()
        Me.chkBoM = New Landevel.UI.XpCheckBox()
        Me.chkIgnorePhyDiff = New Landevel.UI.XpCheckBox()
        Me.splblBehaviour = New Global.SeparatorLabel()
        Me.splblAdvanced = New Global.SeparatorLabel()
        Me.tblAdvancedLeft = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.chkMRPinclusiveOfVAT = New Landevel.UI.XpCheckBox()
        Me.txtMRP = New Landevel.UI.XpTextBoxFilter()
        Me.txtVat = New Landevel.UI.XpTextBoxFilter()
        Me.txtNettWeight = New Landevel.UI.XpTextBoxFilter()
        Me.lblNettWeight = New System.Windows.Forms.Label()
        Me.lblMRP = New System.Windows.Forms.Label()
        Me.txtGrossWeight = New Landevel.UI.XpTextBoxFilter()
        Me.lblGrossWeight = New System.Windows.Forms.Label()
        Me.splblTax = New Global.SeparatorLabel()
        Me.txtHSNCode = New Landevel.UI.XpTextBoxFilter()
        Me.lblHSNCode = New System.Windows.Forms.Label()
        Me.lblVAT = New System.Windows.Forms.Label()
        Me.lblRateOfDuty = New System.Windows.Forms.Label()
        Me.txtRateOfDuty = New Landevel.UI.XpTextBoxFilter()
        Me.splblPackaging = New Global.SeparatorLabel()
        Me.lblUnit2 = New System.Windows.Forms.Label()
        Me.cmbUnit2 = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cmbUnit3 = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblUnit3 = New System.Windows.Forms.Label()
        Me.splblExtraUoM = New Global.SeparatorLabel()
        Me.chkRateInclusiveOfVAT = New Landevel.UI.XpCheckBox()
        Me.pageSupplier = New System.Windows.Forms.TabPage()
        Me.tblSupplierMain = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.tblSupplierLeft = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblSupplierItemName = New System.Windows.Forms.Label()
        Me.cboSupplier = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtSupplierItemName = New Landevel.UI.XpTextBoxFilter()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.splblGeneral = New Global.SeparatorLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboManufacturer = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtModel = New Landevel.UI.XpTextBoxFilter()
        Me.cboBrand = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.pageAttribute = New System.Windows.Forms.TabPage()
        Me.splblStorage = New Global.SeparatorLabel()
        Me.chkIncludeName = New Landevel.UI.XpCheckBox()
        Me.cmdGenerate = New Landevel.UI.XpButton()
        Me.chkTraderExciseDetails = New Landevel.UI.XpCheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SeparatorLabel1 = New Global.SeparatorLabel()
        Me.cboUnitForPrinting = New Landevel.UI.XpComboBox()
        Me.pageExciseManufacturing = New System.Windows.Forms.TabPage()
        Me.tblExciseMfgMain = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.tblExciseMfgLeft = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.lblExMfgAvgContentPerPkg = New System.Windows.Forms.Label()
        Me.lblExMfgIdentificationMark = New System.Windows.Forms.Label()
        Me.txtExMfgIdentificationMark = New Landevel.UI.XpTextBoxFilter()
        Me.lblExMfgAbetment = New System.Windows.Forms.Label()
        Me.txtExMfgAbetment = New Landevel.UI.XpTextBoxFilter()
        Me.txtExMfgAvgContentPerPkg = New Landevel.UI.XpTextBoxFilter()
        Me.lblExMfgItemName = New System.Windows.Forms.Label()
        Me.txtExMfgItemName = New Landevel.UI.XpTextBoxFilter()
        Me.chkUseForExciseManufacturing = New Landevel.UI.XpCheckBox()
        Me.cboTypeOfItem = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblTypeOfItem = New System.Windows.Forms.Label()
        Me.chkCostCentres = New Landevel.UI.XpCheckBox()
        Me.chkAttributes = New Landevel.UI.XpCheckBox()
        Me.lblExample = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.pageGeneral.SuspendLayout()
        Me.pageAdvanced.SuspendLayout()
        Me.pageSupplier.SuspendLayout()
        Me.pageAttribute.SuspendLayout()
        Me.pageExciseManufacturing.SuspendLayout()
        Me.tblGeneralLeft.SuspendLayout()
        Me.tblGeneralRight.SuspendLayout()
        Me.tblAdvancedLeft.SuspendLayout()
        Me.tblAdvancedRight.SuspendLayout()
        Me.tblSupplierLeft.SuspendLayout()
        Me.tblExciseMfgLeft.SuspendLayout()
        Me.tblGeneralMain.SuspendLayout()
        Me.tblAdvancedMain.SuspendLayout()
        Me.tblSupplierMain.SuspendLayout()
        Me.tblExciseMfgMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtName
        '
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 21)
        '
        'lblName
        '
        Me.lblName.Name = "lblName"
        Me.lblName.Text = "Name"
        Me.lblName.AutoSize = True
        '
        'txtDummy1
        '
        Me.txtDummy1.Name = "txtDummy1"
        Me.txtDummy1.Size = New System.Drawing.Size(1, 1)
        Me.txtDummy1.TabStop = False
        '
        'txtDummy2
        '
        Me.txtDummy2.Name = "txtDummy2"
        Me.txtDummy2.Size = New System.Drawing.Size(1, 1)
        Me.txtDummy2.TabStop = False
        '
        'txtDummy3
        '
        Me.txtDummy3.Name = "txtDummy3"
        Me.txtDummy3.Size = New System.Drawing.Size(1, 1)
        Me.txtDummy3.TabStop = False
        '
        'txtDummy4
        '
        Me.txtDummy4.Name = "txtDummy4"
        Me.txtDummy4.Size = New System.Drawing.Size(1, 1)
        Me.txtDummy4.TabStop = False
        '
        'txtDummy5
        '
        Me.txtDummy5.Name = "txtDummy5"
        Me.txtDummy5.Size = New System.Drawing.Size(1, 1)
        Me.txtDummy5.TabStop = False
        '
        'txtDummy6
        '
        Me.txtDummy6.Name = "txtDummy6"
        Me.txtDummy6.Size = New System.Drawing.Size(1, 1)
        Me.txtDummy6.TabStop = False
        '
        'grd
        '
        Me.grd.Name = "grd"
        '
        'lblAttributes
        '
        Me.lblAttributes.Name = "lblAttributes"
        Me.lblAttributes.Text = "Attributes"
        Me.lblAttributes.AutoSize = True
        Me.lblAttributes.Location = New System.Drawing.Point(8, 8)
        '
        'trvExample
        '
        Me.trvExample.Name = "trvExample"
        '
        'lblUnder
        '
        Me.lblUnder.Name = "lblUnder"
        Me.lblUnder.Text = "Under"
        Me.lblUnder.AutoSize = True
        Me.lblUnder.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtBin
        '
        Me.txtBin.Name = "txtBin"
        Me.txtBin.Size = New System.Drawing.Size(200, 21)
        '
        'cmbUnder
        '
        Me.cmbUnder.Name = "cmbUnder"
        Me.cmbUnder.Size = New System.Drawing.Size(200, 21)
        '
        'cmbCategory
        '
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(200, 21)
        '
        'lblCategory
        '
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Text = "Category"
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'lblUnits
        '
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Text = "Units"
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cmbUnits
        '
        Me.cmbUnits.Name = "cmbUnits"
        Me.cmbUnits.Size = New System.Drawing.Size(200, 21)
        '
        'lblAltUnit
        '
        Me.lblAltUnit.Name = "lblAltUnit"
        Me.lblAltUnit.Text = "Alternate Unit"
        Me.lblAltUnit.AutoSize = True
        Me.lblAltUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cmbAltUnit
        '
        Me.cmbAltUnit.Name = "cmbAltUnit"
        Me.cmbAltUnit.Size = New System.Drawing.Size(200, 21)
        '
        'lblBase
        '
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Text = "of base unit"
        Me.lblBase.AutoSize = True
        '
        'txtBase
        '
        Me.txtBase.Name = "txtBase"
        Me.txtBase.Size = New System.Drawing.Size(160, 21)
        Me.txtBase.Size = New System.Drawing.Size(60, 21)
        '
        'lblAlt
        '
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Text = "of alternate unit ="
        Me.lblAlt.AutoSize = True
        '
        'txtWhere
        '
        Me.txtWhere.Name = "txtWhere"
        Me.txtWhere.Size = New System.Drawing.Size(160, 21)
        Me.txtWhere.Size = New System.Drawing.Size(60, 21)
        '
        'lblWhere
        '
        Me.lblWhere.Name = "lblWhere"
        Me.lblWhere.Text = "Where"
        Me.lblWhere.AutoSize = True
        '
        'lblPicture
        '
        Me.lblPicture.Name = "lblPicture"
        Me.lblPicture.Text = "Picture"
        Me.lblPicture.AutoSize = True
        Me.lblPicture.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'btnPicture
        '
        Me.btnPicture.Name = "btnPicture"
        Me.btnPicture.Text = "Browse..."
        Me.btnPicture.Size = New System.Drawing.Size(90, 23)
        '
        'lblBin
        '
        Me.lblBin.Name = "lblBin"
        Me.lblBin.Text = "Bin"
        Me.lblBin.AutoSize = True
        Me.lblBin.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'chkItemIsNotDiscountable
        '
        Me.chkItemIsNotDiscountable.Name = "chkItemIsNotDiscountable"
        Me.chkItemIsNotDiscountable.Text = "Item is not Discountable"
        Me.chkItemIsNotDiscountable.AutoSize = True
        '
        'lblWarranty
        '
        Me.lblWarranty.Name = "lblWarranty"
        Me.lblWarranty.Text = "Warranty"
        Me.lblWarranty.AutoSize = True
        Me.lblWarranty.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'chkUseExpBatch
        '
        Me.chkUseExpBatch.Name = "chkUseExpBatch"
        Me.chkUseExpBatch.Text = "Use Expired Batches"
        Me.chkUseExpBatch.AutoSize = True
        '
        'cboWarranty
        '
        Me.cboWarranty.Name = "cboWarranty"
        Me.cboWarranty.Size = New System.Drawing.Size(200, 21)
        '
        'lblBarcodeType
        '
        Me.lblBarcodeType.Name = "lblBarcodeType"
        Me.lblBarcodeType.Text = "Barcode Type"
        Me.lblBarcodeType.AutoSize = True
        Me.lblBarcodeType.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cboBarcodeType
        '
        Me.cboBarcodeType.Name = "cboBarcodeType"
        Me.cboBarcodeType.Size = New System.Drawing.Size(200, 21)
        '
        'chkTrackMfgDate
        '
        Me.chkTrackMfgDate.Name = "chkTrackMfgDate"
        Me.chkTrackMfgDate.Text = "Track Date of Manufacture"
        Me.chkTrackMfgDate.AutoSize = True
        '
        'chkExpiryDate
        '
        Me.chkExpiryDate.Name = "chkExpiryDate"
        Me.chkExpiryDate.Text = "Use Expiry Dates"
        Me.chkExpiryDate.AutoSize = True
        '
        'chkMaintainBatch
        '
        Me.chkMaintainBatch.Name = "chkMaintainBatch"
        Me.chkMaintainBatch.Text = "Maintain in Batches"
        Me.chkMaintainBatch.AutoSize = True
        '
        'chkTrackSerialNumbers
        '
        Me.chkTrackSerialNumbers.Name = "chkTrackSerialNumbers"
        Me.chkTrackSerialNumbers.Text = "Track Serial Numbers"
        Me.chkTrackSerialNumbers.AutoSize = True
        '
        'chkAllowCommission
        '
        Me.chkAllowCommission.Name = "chkAllowCommission"
        Me.chkAllowCommission.Text = "Allow Commission"
        Me.chkAllowCommission.AutoSize = True
        '
        'lblCostMethod
        '
        Me.lblCostMethod.Name = "lblCostMethod"
        Me.lblCostMethod.Text = "Costing Method"
        Me.lblCostMethod.AutoSize = True
        Me.lblCostMethod.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cmbCostMethod
        '
        Me.cmbCostMethod.Name = "cmbCostMethod"
        Me.cmbCostMethod.Size = New System.Drawing.Size(200, 21)
        '
        'splblOptions
        '
        Me.splblOptions.Name = "splblOptions"
        Me.splblOptions.Text = "Options"
        Me.splblOptions.Size = New System.Drawing.Size(340, 18)
        '
        'chkSetSubstituteItems
        '
        Me.chkSetSubstituteItems.Name = "chkSetSubstituteItems"
        Me.chkSetSubstituteItems.Text = "Set Substitute Items"
        Me.chkSetSubstituteItems.AutoSize = True
        '
        'txtRemarks
        '
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(200, 21)
        '
        'lblRemarks
        '
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Text = "Remarks"
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'chkRejectionsAsScrap
        '
        Me.chkRejectionsAsScrap.Name = "chkRejectionsAsScrap"
        Me.chkRejectionsAsScrap.Text = "Treat Rejections as Scrap"
        Me.chkRejectionsAsScrap.AutoSize = True
        '
        'txtDesc
        '
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(200, 21)
        '
        'lblDesc
        '
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Text = "Description"
        Me.lblDesc.AutoSize = True
        Me.lblDesc.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'chkIsInactive
        '
        Me.chkIsInactive.Name = "chkIsInactive"
        Me.chkIsInactive.Text = "Inactive"
        Me.chkIsInactive.AutoSize = True
        '
        'chkSetStdRate
        '
        Me.chkSetStdRate.Name = "chkSetStdRate"
        Me.chkSetStdRate.Text = "Set Standard Rates"
        Me.chkSetStdRate.AutoSize = True
        '
        'chkPurchaseAsConsumed
        '
        Me.chkPurchaseAsConsumed.Name = "chkPurchaseAsConsumed"
        Me.chkPurchaseAsConsumed.Text = "Treat Purchases as Consumed"
        Me.chkPurchaseAsConsumed.AutoSize = True
        '
        'chkSpecifyDefaultLedgers
        '
        Me.chkSpecifyDefaultLedgers.Name = "chkSpecifyDefaultLedgers"
        Me.chkSpecifyDefaultLedgers.Text = "Specify Default Ledgers"
        Me.chkSpecifyDefaultLedgers.AutoSize = True
        '
        'chkSalesAsMfg
        '
        Me.chkSalesAsMfg.Name = "chkSalesAsMfg"
        Me.chkSalesAsMfg.Text = "Treat Sales as Manufactured"
        Me.chkSalesAsMfg.AutoSize = True
        '
        'chkBoM
        '
        Me.chkBoM.Name = "chkBoM"
        Me.chkBoM.Text = "Set Components (BoM)"
        Me.chkBoM.AutoSize = True
        '
        'chkIgnorePhyDiff
        '
        Me.chkIgnorePhyDiff.Name = "chkIgnorePhyDiff"
        Me.chkIgnorePhyDiff.Text = "Ignore Physical Stock Differences"
        Me.chkIgnorePhyDiff.AutoSize = True
        '
        'splblBehaviour
        '
        Me.splblBehaviour.Name = "splblBehaviour"
        Me.splblBehaviour.Text = "Behaviour"
        Me.splblBehaviour.Size = New System.Drawing.Size(340, 18)
        '
        'splblAdvanced
        '
        Me.splblAdvanced.Name = "splblAdvanced"
        Me.splblAdvanced.Text = "Advanced"
        Me.splblAdvanced.Size = New System.Drawing.Size(340, 18)
        '
        'chkMRPinclusiveOfVAT
        '
        Me.chkMRPinclusiveOfVAT.Name = "chkMRPinclusiveOfVAT"
        Me.chkMRPinclusiveOfVAT.Text = "MRP Inclusive of VAT"
        Me.chkMRPinclusiveOfVAT.AutoSize = True
        '
        'txtMRP
        '
        Me.txtMRP.Name = "txtMRP"
        Me.txtMRP.Size = New System.Drawing.Size(160, 21)
        '
        'txtVat
        '
        Me.txtVat.Name = "txtVat"
        Me.txtVat.Size = New System.Drawing.Size(160, 21)
        '
        'txtNettWeight
        '
        Me.txtNettWeight.Name = "txtNettWeight"
        Me.txtNettWeight.Size = New System.Drawing.Size(160, 21)
        '
        'lblNettWeight
        '
        Me.lblNettWeight.Name = "lblNettWeight"
        Me.lblNettWeight.Text = "Nett Weight"
        Me.lblNettWeight.AutoSize = True
        Me.lblNettWeight.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'lblMRP
        '
        Me.lblMRP.Name = "lblMRP"
        Me.lblMRP.Text = "MRP"
        Me.lblMRP.AutoSize = True
        Me.lblMRP.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtGrossWeight
        '
        Me.txtGrossWeight.Name = "txtGrossWeight"
        Me.txtGrossWeight.Size = New System.Drawing.Size(160, 21)
        '
        'lblGrossWeight
        '
        Me.lblGrossWeight.Name = "lblGrossWeight"
        Me.lblGrossWeight.Text = "Gross Weight"
        Me.lblGrossWeight.AutoSize = True
        Me.lblGrossWeight.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'splblTax
        '
        Me.splblTax.Name = "splblTax"
        Me.splblTax.Text = "Tax"
        Me.splblTax.Size = New System.Drawing.Size(340, 18)
        '
        'txtHSNCode
        '
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.txtHSNCode.Size = New System.Drawing.Size(200, 21)
        '
        'lblHSNCode
        '
        Me.lblHSNCode.Name = "lblHSNCode"
        Me.lblHSNCode.Text = "HSN Code"
        Me.lblHSNCode.AutoSize = True
        Me.lblHSNCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'lblVAT
        '
        Me.lblVAT.Name = "lblVAT"
        Me.lblVAT.Text = "VAT (%)"
        Me.lblVAT.AutoSize = True
        Me.lblVAT.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'lblRateOfDuty
        '
        Me.lblRateOfDuty.Name = "lblRateOfDuty"
        Me.lblRateOfDuty.Text = "Rate of Duty"
        Me.lblRateOfDuty.AutoSize = True
        Me.lblRateOfDuty.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtRateOfDuty
        '
        Me.txtRateOfDuty.Name = "txtRateOfDuty"
        Me.txtRateOfDuty.Size = New System.Drawing.Size(160, 21)
        '
        'splblPackaging
        '
        Me.splblPackaging.Name = "splblPackaging"
        Me.splblPackaging.Text = "Packaging"
        Me.splblPackaging.Size = New System.Drawing.Size(340, 18)
        '
        'lblUnit2
        '
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.Text = "Unit 2"
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cmbUnit2
        '
        Me.cmbUnit2.Name = "cmbUnit2"
        Me.cmbUnit2.Size = New System.Drawing.Size(200, 21)
        '
        'cmbUnit3
        '
        Me.cmbUnit3.Name = "cmbUnit3"
        Me.cmbUnit3.Size = New System.Drawing.Size(200, 21)
        '
        'lblUnit3
        '
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.Text = "Unit 3"
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'splblExtraUoM
        '
        Me.splblExtraUoM.Name = "splblExtraUoM"
        Me.splblExtraUoM.Text = "Extra Units of Measure"
        Me.splblExtraUoM.Size = New System.Drawing.Size(340, 18)
        '
        'chkRateInclusiveOfVAT
        '
        Me.chkRateInclusiveOfVAT.Name = "chkRateInclusiveOfVAT"
        Me.chkRateInclusiveOfVAT.Text = "Rate Inclusive of VAT"
        Me.chkRateInclusiveOfVAT.AutoSize = True
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Brand"
        Me.Label8.AutoSize = True
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Model"
        Me.Label10.AutoSize = True
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'lblSupplierItemName
        '
        Me.lblSupplierItemName.Name = "lblSupplierItemName"
        Me.lblSupplierItemName.Text = "Supplier Item Name"
        Me.lblSupplierItemName.AutoSize = True
        Me.lblSupplierItemName.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cboSupplier
        '
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(200, 21)
        '
        'txtSupplierItemName
        '
        Me.txtSupplierItemName.Name = "txtSupplierItemName"
        Me.txtSupplierItemName.Size = New System.Drawing.Size(200, 21)
        '
        'lblSupplier
        '
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Text = "Supplier"
        Me.lblSupplier.AutoSize = True
        Me.lblSupplier.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'splblGeneral
        '
        Me.splblGeneral.Name = "splblGeneral"
        Me.splblGeneral.Text = "General"
        Me.splblGeneral.Size = New System.Drawing.Size(340, 18)
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Manufacturer"
        Me.Label15.AutoSize = True
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'cboManufacturer
        '
        Me.cboManufacturer.Name = "cboManufacturer"
        Me.cboManufacturer.Size = New System.Drawing.Size(200, 21)
        '
        'txtModel
        '
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(200, 21)
        '
        'cboBrand
        '
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(200, 21)
        '
        'splblStorage
        '
        Me.splblStorage.Name = "splblStorage"
        Me.splblStorage.Text = "Storage"
        Me.splblStorage.Size = New System.Drawing.Size(340, 18)
        '
        'chkIncludeName
        '
        Me.chkIncludeName.Name = "chkIncludeName"
        Me.chkIncludeName.Text = "Include Name"
        Me.chkIncludeName.AutoSize = True
        Me.chkIncludeName.Location = New System.Drawing.Point(8, 390)
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Text = "&Generate"
        Me.cmdGenerate.Size = New System.Drawing.Size(90, 23)
        Me.cmdGenerate.Location = New System.Drawing.Point(160, 388)
        '
        'chkTraderExciseDetails
        '
        Me.chkTraderExciseDetails.Name = "chkTraderExciseDetails"
        Me.chkTraderExciseDetails.Text = "Trader Excise Details"
        Me.chkTraderExciseDetails.AutoSize = True
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Unit for Printing"
        Me.Label1.AutoSize = True
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'SeparatorLabel1
        '
        Me.SeparatorLabel1.Name = "SeparatorLabel1"
        Me.SeparatorLabel1.Text = "Generate Items"
        Me.SeparatorLabel1.Size = New System.Drawing.Size(728, 18)
        Me.SeparatorLabel1.Location = New System.Drawing.Point(8, 366)
        '
        'cboUnitForPrinting
        '
        Me.cboUnitForPrinting.Name = "cboUnitForPrinting"
        Me.cboUnitForPrinting.Size = New System.Drawing.Size(200, 21)
        '
        'lblExMfgAvgContentPerPkg
        '
        Me.lblExMfgAvgContentPerPkg.Name = "lblExMfgAvgContentPerPkg"
        Me.lblExMfgAvgContentPerPkg.Text = "Average Content per Package"
        Me.lblExMfgAvgContentPerPkg.AutoSize = True
        Me.lblExMfgAvgContentPerPkg.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'lblExMfgIdentificationMark
        '
        Me.lblExMfgIdentificationMark.Name = "lblExMfgIdentificationMark"
        Me.lblExMfgIdentificationMark.Text = "Identification Mark"
        Me.lblExMfgIdentificationMark.AutoSize = True
        Me.lblExMfgIdentificationMark.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtExMfgIdentificationMark
        '
        Me.txtExMfgIdentificationMark.Name = "txtExMfgIdentificationMark"
        Me.txtExMfgIdentificationMark.Size = New System.Drawing.Size(200, 21)
        '
        'lblExMfgAbetment
        '
        Me.lblExMfgAbetment.Name = "lblExMfgAbetment"
        Me.lblExMfgAbetment.Text = "Abetment (%)"
        Me.lblExMfgAbetment.AutoSize = True
        Me.lblExMfgAbetment.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtExMfgAbetment
        '
        Me.txtExMfgAbetment.Name = "txtExMfgAbetment"
        Me.txtExMfgAbetment.Size = New System.Drawing.Size(200, 21)
        '
        'txtExMfgAvgContentPerPkg
        '
        Me.txtExMfgAvgContentPerPkg.Name = "txtExMfgAvgContentPerPkg"
        Me.txtExMfgAvgContentPerPkg.Size = New System.Drawing.Size(200, 21)
        '
        'lblExMfgItemName
        '
        Me.lblExMfgItemName.Name = "lblExMfgItemName"
        Me.lblExMfgItemName.Text = "Item Name"
        Me.lblExMfgItemName.AutoSize = True
        Me.lblExMfgItemName.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'txtExMfgItemName
        '
        Me.txtExMfgItemName.Name = "txtExMfgItemName"
        Me.txtExMfgItemName.Size = New System.Drawing.Size(200, 21)
        '
        'chkUseForExciseManufacturing
        '
        Me.chkUseForExciseManufacturing.Name = "chkUseForExciseManufacturing"
        Me.chkUseForExciseManufacturing.Text = "Use for Excise Manufacturing"
        Me.chkUseForExciseManufacturing.AutoSize = True
        '
        'cboTypeOfItem
        '
        Me.cboTypeOfItem.Name = "cboTypeOfItem"
        Me.cboTypeOfItem.Size = New System.Drawing.Size(200, 21)
        '
        'lblTypeOfItem
        '
        Me.lblTypeOfItem.Name = "lblTypeOfItem"
        Me.lblTypeOfItem.Text = "Type of Item"
        Me.lblTypeOfItem.AutoSize = True
        Me.lblTypeOfItem.Anchor = System.Windows.Forms.AnchorStyles.Left
        '
        'chkCostCentres
        '
        Me.chkCostCentres.Name = "chkCostCentres"
        Me.chkCostCentres.Text = "Cost Centres"
        Me.chkCostCentres.AutoSize = True
        '
        'chkAttributes
        '
        Me.chkAttributes.Name = "chkAttributes"
        Me.chkAttributes.Text = "Attributes"
        Me.chkAttributes.AutoSize = True
        '
        'lblExample
        '
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Text = "Example"
        Me.lblExample.AutoSize = True
        '
        'pnlAltUnitDetails
        '
        Me.pnlAltUnitDetails.Controls.Add(Me.lblWhere)
        Me.pnlAltUnitDetails.Controls.Add(Me.txtWhere)
        Me.pnlAltUnitDetails.Controls.Add(Me.lblAlt)
        Me.pnlAltUnitDetails.Controls.Add(Me.txtBase)
        Me.pnlAltUnitDetails.Controls.Add(Me.lblBase)
        Me.pnlAltUnitDetails.AutoSize = True
        Me.pnlAltUnitDetails.WrapContents = False
        Me.pnlAltUnitDetails.Name = "pnlAltUnitDetails"
        '
        'tblGeneralLeft
        '
        Me.tblGeneralLeft.ColumnCount = 2
        Me.tblGeneralLeft.AutoSize = True
        Me.tblGeneralLeft.Controls.Add(Me.lblUnder, 0, 0)
        Me.tblGeneralLeft.Controls.Add(Me.cmbUnder, 1, 0)
        Me.tblGeneralLeft.Controls.Add(Me.lblCategory, 0, 1)
        Me.tblGeneralLeft.Controls.Add(Me.cmbCategory, 1, 1)
        Me.tblGeneralLeft.Controls.Add(Me.lblUnits, 0, 2)
        Me.tblGeneralLeft.Controls.Add(Me.cmbUnits, 1, 2)
        Me.tblGeneralLeft.Controls.Add(Me.lblAltUnit, 0, 3)
        Me.tblGeneralLeft.Controls.Add(Me.cmbAltUnit, 1, 3)
        Me.tblGeneralLeft.Controls.Add(Me.pnlAltUnitDetails, 0, 4)
        Me.tblGeneralLeft.SetColumnSpan(Me.pnlAltUnitDetails, 2)
        Me.tblGeneralLeft.Controls.Add(Me.lblCostMethod, 0, 5)
        Me.tblGeneralLeft.Controls.Add(Me.cmbCostMethod, 1, 5)
        Me.tblGeneralLeft.Controls.Add(Me.lblPicture, 0, 6)
        Me.tblGeneralLeft.Controls.Add(Me.btnPicture, 1, 6)
        Me.tblGeneralLeft.Controls.Add(Me.splblStorage, 0, 7)
        Me.tblGeneralLeft.SetColumnSpan(Me.splblStorage, 2)
        Me.tblGeneralLeft.Controls.Add(Me.lblBin, 0, 8)
        Me.tblGeneralLeft.Controls.Add(Me.txtBin, 1, 8)
        Me.tblGeneralLeft.RowCount = 9
        Me.tblGeneralLeft.Name = "tblGeneralLeft"
        '
        'tblGeneralRight
        '
        Me.tblGeneralRight.ColumnCount = 2
        Me.tblGeneralRight.AutoSize = True
        Me.tblGeneralRight.Controls.Add(Me.splblOptions, 0, 0)
        Me.tblGeneralRight.SetColumnSpan(Me.splblOptions, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkMaintainBatch, 0, 1)
        Me.tblGeneralRight.SetColumnSpan(Me.chkMaintainBatch, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkUseExpBatch, 0, 2)
        Me.tblGeneralRight.SetColumnSpan(Me.chkUseExpBatch, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkTrackMfgDate, 0, 3)
        Me.tblGeneralRight.SetColumnSpan(Me.chkTrackMfgDate, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkExpiryDate, 0, 4)
        Me.tblGeneralRight.SetColumnSpan(Me.chkExpiryDate, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkTrackSerialNumbers, 0, 5)
        Me.tblGeneralRight.SetColumnSpan(Me.chkTrackSerialNumbers, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkAllowCommission, 0, 6)
        Me.tblGeneralRight.SetColumnSpan(Me.chkAllowCommission, 2)
        Me.tblGeneralRight.Controls.Add(Me.chkItemIsNotDiscountable, 0, 7)
        Me.tblGeneralRight.SetColumnSpan(Me.chkItemIsNotDiscountable, 2)
        Me.tblGeneralRight.Controls.Add(Me.lblWarranty, 0, 8)
        Me.tblGeneralRight.Controls.Add(Me.cboWarranty, 1, 8)
        Me.tblGeneralRight.Controls.Add(Me.lblBarcodeType, 0, 9)
        Me.tblGeneralRight.Controls.Add(Me.cboBarcodeType, 1, 9)
        Me.tblGeneralRight.RowCount = 10
        Me.tblGeneralRight.Name = "tblGeneralRight"
        '
        'tblAdvancedLeft
        '
        Me.tblAdvancedLeft.ColumnCount = 2
        Me.tblAdvancedLeft.AutoSize = True
        Me.tblAdvancedLeft.Controls.Add(Me.splblTax, 0, 0)
        Me.tblAdvancedLeft.SetColumnSpan(Me.splblTax, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.lblVAT, 0, 1)
        Me.tblAdvancedLeft.Controls.Add(Me.txtVat, 1, 1)
        Me.tblAdvancedLeft.Controls.Add(Me.chkRateInclusiveOfVAT, 0, 2)
        Me.tblAdvancedLeft.SetColumnSpan(Me.chkRateInclusiveOfVAT, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.lblMRP, 0, 3)
        Me.tblAdvancedLeft.Controls.Add(Me.txtMRP, 1, 3)
        Me.tblAdvancedLeft.Controls.Add(Me.chkMRPinclusiveOfVAT, 0, 4)
        Me.tblAdvancedLeft.SetColumnSpan(Me.chkMRPinclusiveOfVAT, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.lblHSNCode, 0, 5)
        Me.tblAdvancedLeft.Controls.Add(Me.txtHSNCode, 1, 5)
        Me.tblAdvancedLeft.Controls.Add(Me.lblRateOfDuty, 0, 6)
        Me.tblAdvancedLeft.Controls.Add(Me.txtRateOfDuty, 1, 6)
        Me.tblAdvancedLeft.Controls.Add(Me.chkTraderExciseDetails, 0, 7)
        Me.tblAdvancedLeft.SetColumnSpan(Me.chkTraderExciseDetails, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.splblPackaging, 0, 8)
        Me.tblAdvancedLeft.SetColumnSpan(Me.splblPackaging, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.lblNettWeight, 0, 9)
        Me.tblAdvancedLeft.Controls.Add(Me.txtNettWeight, 1, 9)
        Me.tblAdvancedLeft.Controls.Add(Me.lblGrossWeight, 0, 10)
        Me.tblAdvancedLeft.Controls.Add(Me.txtGrossWeight, 1, 10)
        Me.tblAdvancedLeft.Controls.Add(Me.splblExtraUoM, 0, 11)
        Me.tblAdvancedLeft.SetColumnSpan(Me.splblExtraUoM, 2)
        Me.tblAdvancedLeft.Controls.Add(Me.lblUnit2, 0, 12)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbUnit2, 1, 12)
        Me.tblAdvancedLeft.Controls.Add(Me.lblUnit3, 0, 13)
        Me.tblAdvancedLeft.Controls.Add(Me.cmbUnit3, 1, 13)
        Me.tblAdvancedLeft.Controls.Add(Me.Label1, 0, 14)
        Me.tblAdvancedLeft.Controls.Add(Me.cboUnitForPrinting, 1, 14)
        Me.tblAdvancedLeft.RowCount = 15
        Me.tblAdvancedLeft.Name = "tblAdvancedLeft"
        '
        'tblAdvancedRight
        '
        Me.tblAdvancedRight.ColumnCount = 2
        Me.tblAdvancedRight.AutoSize = True
        Me.tblAdvancedRight.Controls.Add(Me.splblBehaviour, 0, 0)
        Me.tblAdvancedRight.SetColumnSpan(Me.splblBehaviour, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkSetStdRate, 0, 1)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkSetStdRate, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkSpecifyDefaultLedgers, 0, 2)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkSpecifyDefaultLedgers, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkBoM, 0, 3)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkBoM, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkSetSubstituteItems, 0, 4)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkSetSubstituteItems, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkPurchaseAsConsumed, 0, 5)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkPurchaseAsConsumed, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkSalesAsMfg, 0, 6)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkSalesAsMfg, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkRejectionsAsScrap, 0, 7)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkRejectionsAsScrap, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkIgnorePhyDiff, 0, 8)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkIgnorePhyDiff, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkIsInactive, 0, 9)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkIsInactive, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkCostCentres, 0, 10)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkCostCentres, 2)
        Me.tblAdvancedRight.Controls.Add(Me.chkAttributes, 0, 11)
        Me.tblAdvancedRight.SetColumnSpan(Me.chkAttributes, 2)
        Me.tblAdvancedRight.Controls.Add(Me.splblAdvanced, 0, 12)
        Me.tblAdvancedRight.SetColumnSpan(Me.splblAdvanced, 2)
        Me.tblAdvancedRight.Controls.Add(Me.lblDesc, 0, 13)
        Me.tblAdvancedRight.Controls.Add(Me.txtDesc, 1, 13)
        Me.tblAdvancedRight.Controls.Add(Me.lblRemarks, 0, 14)
        Me.tblAdvancedRight.Controls.Add(Me.txtRemarks, 1, 14)
        Me.tblAdvancedRight.RowCount = 15
        Me.tblAdvancedRight.Name = "tblAdvancedRight"
        '
        'tblSupplierLeft
        '
        Me.tblSupplierLeft.ColumnCount = 2
        Me.tblSupplierLeft.AutoSize = True
        Me.tblSupplierLeft.Controls.Add(Me.splblGeneral, 0, 0)
        Me.tblSupplierLeft.SetColumnSpan(Me.splblGeneral, 2)
        Me.tblSupplierLeft.Controls.Add(Me.lblSupplier, 0, 1)
        Me.tblSupplierLeft.Controls.Add(Me.cboSupplier, 1, 1)
        Me.tblSupplierLeft.Controls.Add(Me.lblSupplierItemName, 0, 2)
        Me.tblSupplierLeft.Controls.Add(Me.txtSupplierItemName, 1, 2)
        Me.tblSupplierLeft.Controls.Add(Me.Label15, 0, 3)
        Me.tblSupplierLeft.Controls.Add(Me.cboManufacturer, 1, 3)
        Me.tblSupplierLeft.Controls.Add(Me.Label8, 0, 4)
        Me.tblSupplierLeft.Controls.Add(Me.cboBrand, 1, 4)
        Me.tblSupplierLeft.Controls.Add(Me.Label10, 0, 5)
        Me.tblSupplierLeft.Controls.Add(Me.txtModel, 1, 5)
        Me.tblSupplierLeft.RowCount = 6
        Me.tblSupplierLeft.Name = "tblSupplierLeft"
        '
        'tblExciseMfgLeft
        '
        Me.tblExciseMfgLeft.ColumnCount = 2
        Me.tblExciseMfgLeft.AutoSize = True
        Me.tblExciseMfgLeft.Controls.Add(Me.chkUseForExciseManufacturing, 0, 0)
        Me.tblExciseMfgLeft.SetColumnSpan(Me.chkUseForExciseManufacturing, 2)
        Me.tblExciseMfgLeft.Controls.Add(Me.lblTypeOfItem, 0, 1)
        Me.tblExciseMfgLeft.Controls.Add(Me.cboTypeOfItem, 1, 1)
        Me.tblExciseMfgLeft.Controls.Add(Me.lblExMfgItemName, 0, 2)
        Me.tblExciseMfgLeft.Controls.Add(Me.txtExMfgItemName, 1, 2)
        Me.tblExciseMfgLeft.Controls.Add(Me.lblExMfgIdentificationMark, 0, 3)
        Me.tblExciseMfgLeft.Controls.Add(Me.txtExMfgIdentificationMark, 1, 3)
        Me.tblExciseMfgLeft.Controls.Add(Me.lblExMfgAvgContentPerPkg, 0, 4)
        Me.tblExciseMfgLeft.Controls.Add(Me.txtExMfgAvgContentPerPkg, 1, 4)
        Me.tblExciseMfgLeft.Controls.Add(Me.lblExMfgAbetment, 0, 5)
        Me.tblExciseMfgLeft.Controls.Add(Me.txtExMfgAbetment, 1, 5)
        Me.tblExciseMfgLeft.RowCount = 6
        Me.tblExciseMfgLeft.Name = "tblExciseMfgLeft"
        '
        'tblGeneralMain
        '
        Me.tblGeneralMain.ColumnCount = 2
        Me.tblGeneralMain.AutoSize = True
        Me.tblGeneralMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblGeneralMain.AutoScroll = True
        Me.tblGeneralMain.Controls.Add(Me.tblGeneralLeft, 0, 0)
        Me.tblGeneralMain.Controls.Add(Me.tblGeneralRight, 1, 0)
        Me.tblGeneralMain.RowCount = 1
        Me.tblGeneralMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblGeneralMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblGeneralMain.Name = "tblGeneralMain"
        '
        'tblAdvancedMain
        '
        Me.tblAdvancedMain.ColumnCount = 2
        Me.tblAdvancedMain.AutoSize = True
        Me.tblAdvancedMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblAdvancedMain.AutoScroll = True
        Me.tblAdvancedMain.Controls.Add(Me.tblAdvancedLeft, 0, 0)
        Me.tblAdvancedMain.Controls.Add(Me.tblAdvancedRight, 1, 0)
        Me.tblAdvancedMain.RowCount = 1
        Me.tblAdvancedMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAdvancedMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblAdvancedMain.Name = "tblAdvancedMain"
        '
        'tblSupplierMain
        '
        Me.tblSupplierMain.ColumnCount = 2
        Me.tblSupplierMain.AutoSize = True
        Me.tblSupplierMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblSupplierMain.AutoScroll = True
        Me.tblSupplierMain.Controls.Add(Me.tblSupplierLeft, 0, 0)
        Me.tblSupplierMain.RowCount = 1
        Me.tblSupplierMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSupplierMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSupplierMain.Name = "tblSupplierMain"
        '
        'tblExciseMfgMain
        '
        Me.tblExciseMfgMain.ColumnCount = 2
        Me.tblExciseMfgMain.AutoSize = True
        Me.tblExciseMfgMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblExciseMfgMain.AutoScroll = True
        Me.tblExciseMfgMain.Controls.Add(Me.tblExciseMfgLeft, 0, 0)
        Me.tblExciseMfgMain.RowCount = 1
        Me.tblExciseMfgMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblExciseMfgMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblExciseMfgMain.Name = "tblExciseMfgMain"
        '
        'Panel2
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Controls.Add(Me.grd)
        Me.Panel2.Location = New System.Drawing.Point(8, 28)
        Me.Panel2.Size = New System.Drawing.Size(460, 330)
        Me.Panel2.Name = "Panel2"
        '
        'pnlExample
        '
        Me.trvExample.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExample.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblExample.AutoSize = False
        Me.lblExample.Height = 18
        Me.pnlExample.Controls.Add(Me.trvExample)
        Me.pnlExample.Controls.Add(Me.lblExample)
        Me.pnlExample.Location = New System.Drawing.Point(476, 28)
        Me.pnlExample.Size = New System.Drawing.Size(260, 330)
        Me.pnlExample.Name = "pnlExample"
        '
        'pageGeneral
        '
        Me.pageGeneral.Controls.Add(Me.tblGeneralMain)
        Me.pageGeneral.Name = "pageGeneral"
        Me.pageGeneral.Text = "General"
        Me.pageGeneral.UseVisualStyleBackColor = True
        '
        'pageAdvanced
        '
        Me.pageAdvanced.Controls.Add(Me.tblAdvancedMain)
        Me.pageAdvanced.Name = "pageAdvanced"
        Me.pageAdvanced.Text = "Advanced"
        Me.pageAdvanced.UseVisualStyleBackColor = True
        '
        'pageSupplier
        '
        Me.pageSupplier.Controls.Add(Me.tblSupplierMain)
        Me.pageSupplier.Name = "pageSupplier"
        Me.pageSupplier.Text = "Supplier"
        Me.pageSupplier.UseVisualStyleBackColor = True
        '
        'pageAttribute
        '
        Me.pageAttribute.Controls.Add(Me.lblAttributes)
        Me.pageAttribute.Controls.Add(Me.Panel2)
        Me.pageAttribute.Controls.Add(Me.pnlExample)
        Me.pageAttribute.Controls.Add(Me.SeparatorLabel1)
        Me.pageAttribute.Controls.Add(Me.chkIncludeName)
        Me.pageAttribute.Controls.Add(Me.cmdGenerate)
        Me.pageAttribute.Name = "pageAttribute"
        Me.pageAttribute.Text = "Attributes"
        Me.pageAttribute.UseVisualStyleBackColor = True
        '
        'pageExciseManufacturing
        '
        Me.pageExciseManufacturing.Controls.Add(Me.tblExciseMfgMain)
        Me.pageExciseManufacturing.Name = "pageExciseManufacturing"
        Me.pageExciseManufacturing.Text = "Excise Manufacturing"
        Me.pageExciseManufacturing.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.pageGeneral)
        Me.TabControl1.Controls.Add(Me.pageAdvanced)
        Me.TabControl1.Controls.Add(Me.pageSupplier)
        Me.TabControl1.Controls.Add(Me.pageAttribute)
        Me.TabControl1.Controls.Add(Me.pageExciseManufacturing)
        Me.TabControl1.Location = New System.Drawing.Point(4, 32)
        Me.TabControl1.Size = New System.Drawing.Size(760, 470)
        Me.TabControl1.Name = "TabControl1"
        '
        'frmStockItemAttributes
        '
        Me.lblName.Location = New System.Drawing.Point(4, 8)
        Me.txtName.Location = New System.Drawing.Point(150, 4)
        Me.txtDummy1.Location = New System.Drawing.Point(402, 4)
        Me.txtDummy2.Location = New System.Drawing.Point(404, 4)
        Me.txtDummy3.Location = New System.Drawing.Point(406, 4)
        Me.txtDummy4.Location = New System.Drawing.Point(408, 4)
        Me.txtDummy5.Location = New System.Drawing.Point(410, 4)
        Me.txtDummy6.Location = New System.Drawing.Point(412, 4)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtDummy1)
        Me.Controls.Add(Me.txtDummy2)
        Me.Controls.Add(Me.txtDummy3)
        Me.Controls.Add(Me.txtDummy4)
        Me.Controls.Add(Me.txtDummy5)
        Me.Controls.Add(Me.txtDummy6)
        Me.ClientSize = New System.Drawing.Size(780, 520)
        Me.Name = "frmStockItemAttributes"
        Me.Text = "Stock Item Attributes"
        Me.tblGeneralLeft.ResumeLayout(False)
        Me.tblGeneralLeft.PerformLayout()
        Me.tblGeneralRight.ResumeLayout(False)
        Me.tblGeneralRight.PerformLayout()
        Me.tblAdvancedLeft.ResumeLayout(False)
        Me.tblAdvancedLeft.PerformLayout()
        Me.tblAdvancedRight.ResumeLayout(False)
        Me.tblAdvancedRight.PerformLayout()
        Me.tblSupplierLeft.ResumeLayout(False)
        Me.tblSupplierLeft.PerformLayout()
        Me.tblExciseMfgLeft.ResumeLayout(False)
        Me.tblExciseMfgLeft.PerformLayout()
        Me.tblGeneralMain.ResumeLayout(False)
        Me.tblGeneralMain.PerformLayout()
        Me.tblAdvancedMain.ResumeLayout(False)
        Me.tblAdvancedMain.PerformLayout()
        Me.tblSupplierMain.ResumeLayout(False)
        Me.tblSupplierMain.PerformLayout()
        Me.tblExciseMfgMain.ResumeLayout(False)
        Me.tblExciseMfgMain.PerformLayout()
        Me.pageGeneral.ResumeLayout(False)
        Me.pageGeneral.PerformLayout()
        Me.pageAdvanced.ResumeLayout(False)
        Me.pageAdvanced.PerformLayout()
        Me.pageSupplier.ResumeLayout(False)
        Me.pageSupplier.PerformLayout()
        Me.pageAttribute.ResumeLayout(False)
        Me.pageAttribute.PerformLayout()
        Me.pageExciseManufacturing.ResumeLayout(False)
        Me.pageExciseManufacturing.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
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
