Partial Class frmTestLedger
    Inherits BELMEVEL.MasterBaseNew

#Region "  Windows Form Designer generated code  "
    Friend WithEvents pnlDutyHead As System.Windows.Forms.Panel
    Friend WithEvents rdoType As Landevel.UI.XpRadioButton
    Friend WithEvents pnlNew As System.Windows.Forms.Panel
    Friend WithEvents NavigationStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents AppendNItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BottomtoolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents cboDutyHead As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblDutyHead As System.Windows.Forms.Label
    Private WithEvents chkCommissionOnRealisation As Landevel.UI.XpCheckBox
    Friend WithEvents btnPicture As DORLEVIA.ButtonOfficeXP2
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bbiLoad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdOpenAttachments As Landevel.UI.XpButton
    Friend WithEvents pnlAttachment As System.Windows.Forms.Panel
    Friend WithEvents lblPicture As System.Windows.Forms.Label
    Friend WithEvents PnlActivities As System.Windows.Forms.Panel
    Friend WithEvents lblNatureOfActivities As System.Windows.Forms.Label
    Friend WithEvents cboNatureOfActivities As BELMEVEL.UI.Controls.AutoCompleteCombo
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents chkIsFBTApplicable As Landevel.UI.XpCheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboBillingAddress As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblBillingAddress As System.Windows.Forms.Label
    Friend WithEvents cboShippingAddress As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblShippingAddress As System.Windows.Forms.Label
    Friend WithEvents XpGroupBox21 As Landevel.UI.XpGroupBox2
    Friend WithEvents cboStatementAddress As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblStatementAddress As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents chkOverrideCommission As Landevel.UI.XpCheckBox
    Private WithEvents cboCommissionCalculationMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblCommissionCalculationMethod As System.Windows.Forms.Label
    Friend WithEvents chkExciseDetails As Landevel.UI.XpCheckBox
    Private WithEvents Frame_OpBal As System.Windows.Forms.Panel
    Private WithEvents cmbDrCr As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtOpBal As Landevel.UI.XpTextBox
    Private WithEvents lblOpBal As System.Windows.Forms.Label
    Private WithEvents Frame_ClosingBalance As System.Windows.Forms.Panel
    Private WithEvents grdCBalance As GridExtensions.DataEntryGrid
    Private WithEvents Frame_Percentage As System.Windows.Forms.Panel
    Private WithEvents Frame_CalcMethod As System.Windows.Forms.Panel
    Private WithEvents Frame_CreditPeriod As System.Windows.Forms.Panel
    Private WithEvents Frame_EffectiveDate As System.Windows.Forms.Panel
    Private WithEvents lblDtOfReconcile As System.Windows.Forms.Label
    Private WithEvents Frame_PriceLevel As System.Windows.Forms.Panel
    Private WithEvents cmbPriceLevel As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblPricingLevel As System.Windows.Forms.Label
    Private WithEvents Frame_Currency As System.Windows.Forms.Panel
    Private WithEvents cmbCurrency As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblCurrency As System.Windows.Forms.Label
    Private WithEvents Frame_AliasGrid As System.Windows.Forms.Panel
    Private WithEvents grdAlias As AliasGridView
    Private WithEvents lblAlias As System.Windows.Forms.Label
    Private WithEvents Frame_OpBalance As Landevel.UI.XpGroupBox2
    Private WithEvents cmbGroups As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Panel5 As System.Windows.Forms.Panel
    Private WithEvents lblName As System.Windows.Forms.Label
    Private WithEvents DTP_ReconcileDt As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents chkActiveIntCalc As Landevel.UI.XpCheckBox
    Private WithEvents chkMaintainBal As Landevel.UI.XpCheckBox
    Private WithEvents txtMailNotes As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtIncomeTaxNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtSalesTaxNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkInventoryVal As Landevel.UI.XpCheckBox
    Private WithEvents chkCostCentres As Landevel.UI.XpCheckBox
    Private WithEvents txtPercentCalc As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtDefCreditPeriod As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents lblPercentOfCalc As System.Windows.Forms.Label
    Private WithEvents lblCalcMethod As System.Windows.Forms.Label
    Private WithEvents lblDefCreditPeriod As System.Windows.Forms.Label
    Private WithEvents Frame_MailingDetails As Landevel.UI.XpGroupBox2
    Private WithEvents lblMailNotes As System.Windows.Forms.Label
    Private WithEvents lblSalesTaxNo As System.Windows.Forms.Label
    Private WithEvents lblIncomeTaxNo As System.Windows.Forms.Label
    Private WithEvents lblParentGroup As System.Windows.Forms.Label
    Private WithEvents lblUnder As System.Windows.Forms.Label
    Private WithEvents lblDr As System.Windows.Forms.Label
    Private WithEvents lblCr As System.Windows.Forms.Label
    Private WithEvents lblCrDr As System.Windows.Forms.Label
    Private WithEvents cmbCalcMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents lblDiff As System.Windows.Forms.Label
    Private WithEvents lblTotDrVal As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblTotCrVal As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblTotDiffVal As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pnlVAT As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboTypeOfDutyTax As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboDefaultVatTaxClass As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents chkUsedInVatReturn As Landevel.UI.XpCheckBox
    Friend WithEvents pnlTypeOfDutyTax As System.Windows.Forms.Panel
    Friend WithEvents pnlDefaultVatTaxClass As System.Windows.Forms.Panel
    Friend WithEvents txtVatTinNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblVatTinNo As System.Windows.Forms.Label
    Friend WithEvents txtAcNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblAcNo As System.Windows.Forms.Label
    Friend WithEvents chkServiceTax As Landevel.UI.XpCheckBox
    Friend WithEvents pnlTCS As System.Windows.Forms.Panel
    Friend WithEvents cboNatureOfGoods As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkTcsApplicable As Landevel.UI.XpCheckBox
    Private WithEvents txtDepreciation As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents txtDepreciationIT As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents txtDepOpBalCompany As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label14 As System.Windows.Forms.Label
    Private WithEvents txtDepOpBalIT As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label15 As System.Windows.Forms.Label
    Private WithEvents pnlChequePrinting As Landevel.UI.XpGroupBox2
    Private WithEvents txtSignatory2 As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label17 As System.Windows.Forms.Label
    Private WithEvents txtSignatory1 As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ButtonPreviewCheque As Landevel.UI.XpButton
    Private WithEvents txtChequeFilename As Landevel.UI.XpTextBoxFilter
    Private WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ButtonChequeFilename As Landevel.UI.XpButton
    Friend WithEvents pnlTDSApplicable As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkIsTDSApplicable As Landevel.UI.XpCheckBox
    Friend WithEvents pnlTDSNatureOfPayment As System.Windows.Forms.Panel
    Friend WithEvents cboNatureofPayment As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents chkIgnoreTDSExemptionLimit As Landevel.UI.XpCheckBox
    Friend WithEvents tbTCS As BELMEVEL.UI.Controls.MyTableLayoutPanel
    Private WithEvents lblCommissionRate As System.Windows.Forms.Label
    Private WithEvents txtCommissionRate As Landevel.UI.XpTextBoxFilter
    Private WithEvents pnlDepreciation As Landevel.UI.XpGroupBox2
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents pnlCommission As Landevel.UI.XpGroupBox2
    Private WithEvents pnlCreditLimit As System.Windows.Forms.Panel
    Private WithEvents txtCreditLimit As Landevel.UI.XpTextBox
    Private WithEvents lblCreditLimit As System.Windows.Forms.Label
    Private WithEvents chkMaintainCommission As Landevel.UI.XpCheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTestLedger))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnPicture = New DORLEVIA.ButtonOfficeXP2()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bbiLoad = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cboDutyHead = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.pnlDutyHead = New System.Windows.Forms.Panel()
        Me.lblDutyHead = New System.Windows.Forms.Label()
        Me.pnlAttachment = New System.Windows.Forms.Panel()
        Me.lblPicture = New System.Windows.Forms.Label()
        Me.cmdOpenAttachments = New Landevel.UI.XpButton()
        Me.PnlActivities = New System.Windows.Forms.Panel()
        Me.lblNatureOfActivities = New System.Windows.Forms.Label()
        Me.cboNatureOfActivities = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkIsFBTApplicable = New Landevel.UI.XpCheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboBillingAddress = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblBillingAddress = New System.Windows.Forms.Label()
        Me.cboShippingAddress = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblShippingAddress = New System.Windows.Forms.Label()
        Me.XpGroupBox21 = New Landevel.UI.XpGroupBox2()
        Me.cboStatementAddress = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblStatementAddress = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkOverrideCommission = New Landevel.UI.XpCheckBox()
        Me.cboCommissionCalculationMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblCommissionCalculationMethod = New System.Windows.Forms.Label()
        Me.chkExciseDetails = New Landevel.UI.XpCheckBox()
        Me.Frame_OpBal = New System.Windows.Forms.Panel()
        Me.cmbDrCr = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtOpBal = New Landevel.UI.XpTextBox()
        Me.lblOpBal = New System.Windows.Forms.Label()
        Me.Frame_ClosingBalance = New System.Windows.Forms.Panel()
        Me.Frame_Percentage = New System.Windows.Forms.Panel()
        Me.Frame_CalcMethod = New System.Windows.Forms.Panel()
        Me.Frame_CreditPeriod = New System.Windows.Forms.Panel()
        Me.Frame_EffectiveDate = New System.Windows.Forms.Panel()
        Me.lblDtOfReconcile = New System.Windows.Forms.Label()
        Me.Frame_PriceLevel = New System.Windows.Forms.Panel()
        Me.cmbPriceLevel = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblPricingLevel = New System.Windows.Forms.Label()
        Me.Frame_Currency = New System.Windows.Forms.Panel()
        Me.cmbCurrency = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.Frame_AliasGrid = New System.Windows.Forms.Panel()
        Me.lblAlias = New System.Windows.Forms.Label()
        Me.Frame_OpBalance = New Landevel.UI.XpGroupBox2()
        Me.cmbGroups = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.DTP_ReconcileDt = New BELMEVEL.UI.Controls.TallyDate()
        Me.chkActiveIntCalc = New Landevel.UI.XpCheckBox()
        Me.chkMaintainBal = New Landevel.UI.XpCheckBox()
        Me.txtMailNotes = New Landevel.UI.XpTextBoxFilter()
        Me.txtIncomeTaxNo = New Landevel.UI.XpTextBoxFilter()
        Me.txtSalesTaxNo = New Landevel.UI.XpTextBoxFilter()
        Me.chkInventoryVal = New Landevel.UI.XpCheckBox()
        Me.chkCostCentres = New Landevel.UI.XpCheckBox()
        Me.txtPercentCalc = New Landevel.UI.XpTextBoxFilter()
        Me.txtDefCreditPeriod = New Landevel.UI.XpTextBoxFilter()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPercentOfCalc = New System.Windows.Forms.Label()
        Me.lblCalcMethod = New System.Windows.Forms.Label()
        Me.lblDefCreditPeriod = New System.Windows.Forms.Label()
        Me.Frame_MailingDetails = New Landevel.UI.XpGroupBox2()
        Me.lblMailNotes = New System.Windows.Forms.Label()
        Me.lblSalesTaxNo = New System.Windows.Forms.Label()
        Me.lblIncomeTaxNo = New System.Windows.Forms.Label()
        Me.lblParentGroup = New System.Windows.Forms.Label()
        Me.lblUnder = New System.Windows.Forms.Label()
        Me.lblDr = New System.Windows.Forms.Label()
        Me.lblCr = New System.Windows.Forms.Label()
        Me.lblCrDr = New System.Windows.Forms.Label()
        Me.cmbCalcMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.txtName = New Landevel.UI.XpTextBoxFilter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblDiff = New System.Windows.Forms.Label()
        Me.lblTotDrVal = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.lblTotCrVal = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.lblTotDiffVal = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnlBody = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnlVAT = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboTypeOfDutyTax = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboDefaultVatTaxClass = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkUsedInVatReturn = New Landevel.UI.XpCheckBox()
        Me.pnlTypeOfDutyTax = New System.Windows.Forms.Panel()
        Me.pnlDefaultVatTaxClass = New System.Windows.Forms.Panel()
        Me.txtVatTinNo = New Landevel.UI.XpTextBoxFilter()
        Me.lblVatTinNo = New System.Windows.Forms.Label()
        Me.txtAcNo = New Landevel.UI.XpTextBoxFilter()
        Me.lblAcNo = New System.Windows.Forms.Label()
        Me.chkServiceTax = New Landevel.UI.XpCheckBox()
        Me.pnlTCS = New System.Windows.Forms.Panel()
        Me.cboNatureOfGoods = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkTcsApplicable = New Landevel.UI.XpCheckBox()
        Me.txtDepreciation = New Landevel.UI.XpTextBoxFilter()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDepreciationIT = New Landevel.UI.XpTextBoxFilter()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDepOpBalCompany = New Landevel.UI.XpTextBoxFilter()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtDepOpBalIT = New Landevel.UI.XpTextBoxFilter()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pnlChequePrinting = New Landevel.UI.XpGroupBox2()
        Me.txtSignatory2 = New Landevel.UI.XpTextBoxFilter()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtSignatory1 = New Landevel.UI.XpTextBoxFilter()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ButtonPreviewCheque = New Landevel.UI.XpButton()
        Me.txtChequeFilename = New Landevel.UI.XpTextBoxFilter()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ButtonChequeFilename = New Landevel.UI.XpButton()
        Me.pnlTDSApplicable = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkIsTDSApplicable = New Landevel.UI.XpCheckBox()
        Me.pnlTDSNatureOfPayment = New System.Windows.Forms.Panel()
        Me.cboNatureofPayment = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkIgnoreTDSExemptionLimit = New Landevel.UI.XpCheckBox()
        Me.tbTCS = New BELMEVEL.UI.Controls.MyTableLayoutPanel()
        Me.lblCommissionRate = New System.Windows.Forms.Label()
        Me.txtCommissionRate = New Landevel.UI.XpTextBoxFilter()
        Me.pnlDepreciation = New Landevel.UI.XpGroupBox2()
        Me.pnlCommission = New Landevel.UI.XpGroupBox2()
        Me.pnlCreditLimit = New System.Windows.Forms.Panel()
        Me.txtCreditLimit = New Landevel.UI.XpTextBox()
        Me.lblCreditLimit = New System.Windows.Forms.Label()
        Me.chkMaintainCommission = New Landevel.UI.XpCheckBox()
        Me.chkCommissionOnRealisation = New Landevel.UI.XpCheckBox()
        Me.grdCBalance = New GridExtensions.DataEntryGrid()
        Me.grdAlias = New AliasGridView()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDutyHead.SuspendLayout()
        Me.cmdOpenAttachments.SuspendLayout()
        Me.XpGroupBox21.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Frame_OpBal.SuspendLayout()
        Me.Frame_PriceLevel.SuspendLayout()
        Me.Frame_Currency.SuspendLayout()
        Me.Frame_AliasGrid.SuspendLayout()
        Me.Frame_OpBalance.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Frame_MailingDetails.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlBody.SuspendLayout()
        Me.pnlVAT.SuspendLayout()
        Me.pnlTypeOfDutyTax.SuspendLayout()
        Me.pnlDefaultVatTaxClass.SuspendLayout()
        Me.pnlTCS.SuspendLayout()
        Me.pnlChequePrinting.SuspendLayout()
        Me.pnlTDSApplicable.SuspendLayout()
        Me.pnlTDSNatureOfPayment.SuspendLayout()
        Me.tbTCS.SuspendLayout()
        Me.pnlCommission.SuspendLayout()
        Me.pnlCreditLimit.SuspendLayout()
        Me.SuspendLayout()
        '
        'bsiSave
        '
        Me.bsiSave.Enabled = False
        '
        'TableLayoutPanel
        '
        resources.ApplyResources(Me.TableLayoutPanel, "TableLayoutPanel")
        '
        'btnPicture
        '
        resources.ApplyResources(Me.btnPicture, "btnPicture")
        Me.btnPicture.Name = "btnPicture"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiLoad), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiRemove)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiLoad, Me.bbiRemove})
        '
        'bbiLoad
        '
        Me.bbiLoad.Caption = "&Add Image"
        Me.bbiLoad.Id = 0
        Me.bbiLoad.ImageIndex = 7
        Me.bbiLoad.Name = "bbiLoad"
        '
        'bbiRemove
        '
        Me.bbiRemove.Caption = "&Remove Image"
        Me.bbiRemove.Id = 1
        Me.bbiRemove.ImageIndex = 8
        Me.bbiRemove.Name = "bbiRemove"
        '
        'barDockControlTop
        '
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'barDockControlBottom
        '
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        '
        'barDockControlLeft
        '
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        '
        'barDockControlRight
        '
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        '
        'cboDutyHead
        '
        Me.cboDutyHead.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboDutyHead.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboDutyHead, "cboDutyHead")
        Me.cboDutyHead.Name = "cboDutyHead"
        '
        'pnlDutyHead
        '
        resources.ApplyResources(Me.pnlDutyHead, "pnlDutyHead")
        Me.pnlDutyHead.Controls.Add(Me.lblDutyHead)
        Me.pnlDutyHead.Controls.Add(Me.cboDutyHead)
        Me.pnlDutyHead.Name = "pnlDutyHead"
        '
        'lblDutyHead
        '
        resources.ApplyResources(Me.lblDutyHead, "lblDutyHead")
        Me.lblDutyHead.Name = "lblDutyHead"
        '
        'pnlAttachment
        '
        resources.ApplyResources(Me.pnlAttachment, "pnlAttachment")
        Me.pnlAttachment.Name = "pnlAttachment"
        '
        'lblPicture
        '
        resources.ApplyResources(Me.lblPicture, "lblPicture")
        Me.lblPicture.Name = "lblPicture"
        '
        'cmdOpenAttachments
        '
        resources.ApplyResources(Me.cmdOpenAttachments, "cmdOpenAttachments")
        Me.cmdOpenAttachments.Controls.Add(Me.btnPicture)
        Me.cmdOpenAttachments.Name = "cmdOpenAttachments"
        Me.cmdOpenAttachments.UseVisualStyleBackColor = True
        '
        'PnlActivities
        '
        resources.ApplyResources(Me.PnlActivities, "PnlActivities")
        Me.PnlActivities.Name = "PnlActivities"
        '
        'lblNatureOfActivities
        '
        resources.ApplyResources(Me.lblNatureOfActivities, "lblNatureOfActivities")
        Me.lblNatureOfActivities.Name = "lblNatureOfActivities"
        '
        'cboNatureOfActivities
        '
        Me.cboNatureOfActivities.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboNatureOfActivities.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboNatureOfActivities, "cboNatureOfActivities")
        Me.cboNatureOfActivities.Name = "cboNatureOfActivities"
        '
        'chkIsFBTApplicable
        '
        resources.ApplyResources(Me.chkIsFBTApplicable, "chkIsFBTApplicable")
        Me.chkIsFBTApplicable.Name = "chkIsFBTApplicable"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'cboBillingAddress
        '
        Me.cboBillingAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboBillingAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBillingAddress.CausesValidation = False
        resources.ApplyResources(Me.cboBillingAddress, "cboBillingAddress")
        Me.cboBillingAddress.Name = "cboBillingAddress"
        '
        'lblBillingAddress
        '
        resources.ApplyResources(Me.lblBillingAddress, "lblBillingAddress")
        Me.lblBillingAddress.Name = "lblBillingAddress"
        '
        'cboShippingAddress
        '
        Me.cboShippingAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboShippingAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboShippingAddress.CausesValidation = False
        resources.ApplyResources(Me.cboShippingAddress, "cboShippingAddress")
        Me.cboShippingAddress.Name = "cboShippingAddress"
        '
        'lblShippingAddress
        '
        resources.ApplyResources(Me.lblShippingAddress, "lblShippingAddress")
        Me.lblShippingAddress.Name = "lblShippingAddress"
        '
        'XpGroupBox21
        '
        Me.XpGroupBox21.Controls.Add(Me.lblStatementAddress)
        Me.XpGroupBox21.Controls.Add(Me.cboStatementAddress)
        resources.ApplyResources(Me.XpGroupBox21, "XpGroupBox21")
        Me.XpGroupBox21.Name = "XpGroupBox21"
        '
        'cboStatementAddress
        '
        Me.cboStatementAddress.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboStatementAddress.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboStatementAddress.CausesValidation = False
        resources.ApplyResources(Me.cboStatementAddress, "cboStatementAddress")
        Me.cboStatementAddress.Name = "cboStatementAddress"
        '
        'lblStatementAddress
        '
        resources.ApplyResources(Me.lblStatementAddress, "lblStatementAddress")
        Me.lblStatementAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblStatementAddress.Name = "lblStatementAddress"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.XpGroupBox21, 2, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'chkOverrideCommission
        '
        resources.ApplyResources(Me.chkOverrideCommission, "chkOverrideCommission")
        Me.chkOverrideCommission.Name = "chkOverrideCommission"
        '
        'cboCommissionCalculationMethod
        '
        Me.cboCommissionCalculationMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboCommissionCalculationMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboCommissionCalculationMethod, "cboCommissionCalculationMethod")
        Me.cboCommissionCalculationMethod.Name = "cboCommissionCalculationMethod"
        '
        'lblCommissionCalculationMethod
        '
        resources.ApplyResources(Me.lblCommissionCalculationMethod, "lblCommissionCalculationMethod")
        Me.lblCommissionCalculationMethod.Name = "lblCommissionCalculationMethod"
        '
        'chkExciseDetails
        '
        resources.ApplyResources(Me.chkExciseDetails, "chkExciseDetails")
        Me.chkExciseDetails.Name = "chkExciseDetails"
        '
        'Frame_OpBal
        '
        Me.Frame_OpBal.Controls.Add(Me.lblOpBal)
        Me.Frame_OpBal.Controls.Add(Me.txtOpBal)
        Me.Frame_OpBal.Controls.Add(Me.cmbDrCr)
        Me.Frame_OpBal.Controls.Add(Me.lblCrDr)
        resources.ApplyResources(Me.Frame_OpBal, "Frame_OpBal")
        Me.Frame_OpBal.Name = "Frame_OpBal"
        '
        'cmbDrCr
        '
        Me.cmbDrCr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDrCr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDrCr.CausesValidation = False
        resources.ApplyResources(Me.cmbDrCr, "cmbDrCr")
        Me.cmbDrCr.Name = "cmbDrCr"
        '
        'txtOpBal
        '
        resources.ApplyResources(Me.txtOpBal, "txtOpBal")
        Me.txtOpBal.Name = "txtOpBal"
        '
        'lblOpBal
        '
        resources.ApplyResources(Me.lblOpBal, "lblOpBal")
        Me.lblOpBal.Name = "lblOpBal"
        '
        'Frame_ClosingBalance
        '
        resources.ApplyResources(Me.Frame_ClosingBalance, "Frame_ClosingBalance")
        Me.Frame_ClosingBalance.Name = "Frame_ClosingBalance"
        '
        'Frame_Percentage
        '
        resources.ApplyResources(Me.Frame_Percentage, "Frame_Percentage")
        Me.Frame_Percentage.Name = "Frame_Percentage"
        '
        'Frame_CalcMethod
        '
        Me.Frame_CalcMethod.Controls.Add(Me.lblCalcMethod)
        Me.Frame_CalcMethod.Controls.Add(Me.cmbCalcMethod)
        resources.ApplyResources(Me.Frame_CalcMethod, "Frame_CalcMethod")
        Me.Frame_CalcMethod.Name = "Frame_CalcMethod"
        '
        'Frame_CreditPeriod
        '
        resources.ApplyResources(Me.Frame_CreditPeriod, "Frame_CreditPeriod")
        Me.Frame_CreditPeriod.Name = "Frame_CreditPeriod"
        '
        'Frame_EffectiveDate
        '
        resources.ApplyResources(Me.Frame_EffectiveDate, "Frame_EffectiveDate")
        Me.Frame_EffectiveDate.Name = "Frame_EffectiveDate"
        '
        'lblDtOfReconcile
        '
        resources.ApplyResources(Me.lblDtOfReconcile, "lblDtOfReconcile")
        Me.lblDtOfReconcile.Name = "lblDtOfReconcile"
        '
        'Frame_PriceLevel
        '
        Me.Frame_PriceLevel.Controls.Add(Me.lblPricingLevel)
        Me.Frame_PriceLevel.Controls.Add(Me.cmbPriceLevel)
        resources.ApplyResources(Me.Frame_PriceLevel, "Frame_PriceLevel")
        Me.Frame_PriceLevel.Name = "Frame_PriceLevel"
        '
        'cmbPriceLevel
        '
        Me.cmbPriceLevel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.None
        Me.cmbPriceLevel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.None
        Me.cmbPriceLevel.CausesValidation = False
        resources.ApplyResources(Me.cmbPriceLevel, "cmbPriceLevel")
        Me.cmbPriceLevel.Name = "cmbPriceLevel"
        '
        'lblPricingLevel
        '
        resources.ApplyResources(Me.lblPricingLevel, "lblPricingLevel")
        Me.lblPricingLevel.Name = "lblPricingLevel"
        '
        'Frame_Currency
        '
        Me.Frame_Currency.Controls.Add(Me.lblCurrency)
        Me.Frame_Currency.Controls.Add(Me.cmbCurrency)
        resources.ApplyResources(Me.Frame_Currency, "Frame_Currency")
        Me.Frame_Currency.Name = "Frame_Currency"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCurrency.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCurrency.CausesValidation = False
        resources.ApplyResources(Me.cmbCurrency, "cmbCurrency")
        Me.cmbCurrency.Name = "cmbCurrency"
        '
        'lblCurrency
        '
        resources.ApplyResources(Me.lblCurrency, "lblCurrency")
        Me.lblCurrency.Name = "lblCurrency"
        '
        'Frame_AliasGrid
        '
        Me.Frame_AliasGrid.Controls.Add(Me.lblAlias)
        resources.ApplyResources(Me.Frame_AliasGrid, "Frame_AliasGrid")
        Me.Frame_AliasGrid.Name = "Frame_AliasGrid"
        '
        'lblAlias
        '
        resources.ApplyResources(Me.lblAlias, "lblAlias")
        Me.lblAlias.Name = "lblAlias"
        '
        'Frame_OpBalance
        '
        Me.Frame_OpBalance.Controls.Add(Me.Panel5)
        Me.Frame_OpBalance.Controls.Add(Me.lblUnder)
        Me.Frame_OpBalance.Controls.Add(Me.cmbGroups)
        Me.Frame_OpBalance.Controls.Add(Me.lblParentGroup)
        resources.ApplyResources(Me.Frame_OpBalance, "Frame_OpBalance")
        Me.Frame_OpBalance.Name = "Frame_OpBalance"
        '
        'cmbGroups
        '
        Me.cmbGroups.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbGroups.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbGroups.CausesValidation = False
        resources.ApplyResources(Me.cmbGroups, "cmbGroups")
        Me.cmbGroups.Name = "cmbGroups"
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Controls.Add(Me.lblName)
        Me.Panel5.Controls.Add(Me.txtName)
        Me.Panel5.Name = "Panel5"
        '
        'lblName
        '
        resources.ApplyResources(Me.lblName, "lblName")
        Me.lblName.Name = "lblName"
        '
        'DTP_ReconcileDt
        '
        Me.DTP_ReconcileDt.CausesValidation = False
        resources.ApplyResources(Me.DTP_ReconcileDt, "DTP_ReconcileDt")
        Me.DTP_ReconcileDt.Name = "DTP_ReconcileDt"
        '
        'chkActiveIntCalc
        '
        resources.ApplyResources(Me.chkActiveIntCalc, "chkActiveIntCalc")
        Me.chkActiveIntCalc.Name = "chkActiveIntCalc"
        '
        'chkMaintainBal
        '
        resources.ApplyResources(Me.chkMaintainBal, "chkMaintainBal")
        Me.chkMaintainBal.Name = "chkMaintainBal"
        '
        'txtMailNotes
        '
        resources.ApplyResources(Me.txtMailNotes, "txtMailNotes")
        Me.txtMailNotes.Name = "txtMailNotes"
        Me.txtMailNotes.TabKeyProcess = True
        '
        'txtIncomeTaxNo
        '
        resources.ApplyResources(Me.txtIncomeTaxNo, "txtIncomeTaxNo")
        Me.txtIncomeTaxNo.Name = "txtIncomeTaxNo"
        '
        'txtSalesTaxNo
        '
        resources.ApplyResources(Me.txtSalesTaxNo, "txtSalesTaxNo")
        Me.txtSalesTaxNo.Name = "txtSalesTaxNo"
        '
        'chkInventoryVal
        '
        resources.ApplyResources(Me.chkInventoryVal, "chkInventoryVal")
        Me.chkInventoryVal.Name = "chkInventoryVal"
        Me.chkInventoryVal.TagName = "InventoryVal"
        '
        'chkCostCentres
        '
        resources.ApplyResources(Me.chkCostCentres, "chkCostCentres")
        Me.chkCostCentres.Name = "chkCostCentres"
        '
        'txtPercentCalc
        '
        resources.ApplyResources(Me.txtPercentCalc, "txtPercentCalc")
        Me.txtPercentCalc.Name = "txtPercentCalc"
        '
        'txtDefCreditPeriod
        '
        Me.txtDefCreditPeriod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtDefCreditPeriod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.txtDefCreditPeriod.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtDefCreditPeriod, "txtDefCreditPeriod")
        Me.txtDefCreditPeriod.Name = "txtDefCreditPeriod"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'lblPercentOfCalc
        '
        resources.ApplyResources(Me.lblPercentOfCalc, "lblPercentOfCalc")
        Me.lblPercentOfCalc.Name = "lblPercentOfCalc"
        '
        'lblCalcMethod
        '
        resources.ApplyResources(Me.lblCalcMethod, "lblCalcMethod")
        Me.lblCalcMethod.Name = "lblCalcMethod"
        '
        'lblDefCreditPeriod
        '
        resources.ApplyResources(Me.lblDefCreditPeriod, "lblDefCreditPeriod")
        Me.lblDefCreditPeriod.Name = "lblDefCreditPeriod"
        '
        'Frame_MailingDetails
        '
        resources.ApplyResources(Me.Frame_MailingDetails, "Frame_MailingDetails")
        Me.Frame_MailingDetails.Controls.Add(Me.lblMailNotes)
        Me.Frame_MailingDetails.Controls.Add(Me.txtMailNotes)
        Me.Frame_MailingDetails.Controls.Add(Me.lblAcNo)
        Me.Frame_MailingDetails.Controls.Add(Me.txtAcNo)
        Me.Frame_MailingDetails.Controls.Add(Me.lblSalesTaxNo)
        Me.Frame_MailingDetails.Controls.Add(Me.txtSalesTaxNo)
        Me.Frame_MailingDetails.Controls.Add(Me.lblIncomeTaxNo)
        Me.Frame_MailingDetails.Controls.Add(Me.txtIncomeTaxNo)
        Me.Frame_MailingDetails.Name = "Frame_MailingDetails"
        '
        'lblMailNotes
        '
        resources.ApplyResources(Me.lblMailNotes, "lblMailNotes")
        Me.lblMailNotes.Name = "lblMailNotes"
        '
        'lblSalesTaxNo
        '
        resources.ApplyResources(Me.lblSalesTaxNo, "lblSalesTaxNo")
        Me.lblSalesTaxNo.Name = "lblSalesTaxNo"
        '
        'lblIncomeTaxNo
        '
        resources.ApplyResources(Me.lblIncomeTaxNo, "lblIncomeTaxNo")
        Me.lblIncomeTaxNo.Name = "lblIncomeTaxNo"
        '
        'lblParentGroup
        '
        resources.ApplyResources(Me.lblParentGroup, "lblParentGroup")
        Me.lblParentGroup.Name = "lblParentGroup"
        '
        'lblUnder
        '
        resources.ApplyResources(Me.lblUnder, "lblUnder")
        Me.lblUnder.Name = "lblUnder"
        '
        'lblDr
        '
        resources.ApplyResources(Me.lblDr, "lblDr")
        Me.lblDr.Name = "lblDr"
        '
        'lblCr
        '
        resources.ApplyResources(Me.lblCr, "lblCr")
        Me.lblCr.Name = "lblCr"
        '
        'lblCrDr
        '
        resources.ApplyResources(Me.lblCrDr, "lblCrDr")
        Me.lblCrDr.Name = "lblCrDr"
        '
        'cmbCalcMethod
        '
        Me.cmbCalcMethod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCalcMethod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbCalcMethod.CausesValidation = False
        resources.ApplyResources(Me.cmbCalcMethod, "cmbCalcMethod")
        Me.cmbCalcMethod.Name = "cmbCalcMethod"
        '
        'txtName
        '
        resources.ApplyResources(Me.txtName, "txtName")
        Me.txtName.Name = "txtName"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'lblDiff
        '
        resources.ApplyResources(Me.lblDiff, "lblDiff")
        Me.lblDiff.Name = "lblDiff"
        '
        'lblTotDrVal
        '
        Me.lblTotDrVal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotDrVal.BeforeTouchSize = New System.Drawing.Size(1, 1)
        Me.lblTotDrVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lblTotDrVal, "lblTotDrVal")
        Me.lblTotDrVal.ModifyFontStyleByCulture = True
        Me.lblTotDrVal.Text = ""
        Me.lblTotDrVal.Tracking = True
        '
        'lblTotCrVal
        '
        Me.lblTotCrVal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotCrVal.BeforeTouchSize = New System.Drawing.Size(1, 1)
        Me.lblTotCrVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lblTotCrVal, "lblTotCrVal")
        Me.lblTotCrVal.ModifyFontStyleByCulture = True
        Me.lblTotCrVal.Text = ""
        Me.lblTotCrVal.Tracking = True
        '
        'lblTotDiffVal
        '
        Me.lblTotDiffVal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotDiffVal.BeforeTouchSize = New System.Drawing.Size(1, 1)
        Me.lblTotDiffVal.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lblTotDiffVal, "lblTotDiffVal")
        Me.lblTotDiffVal.ModifyFontStyleByCulture = True
        Me.lblTotDiffVal.Text = ""
        Me.lblTotDiffVal.Tracking = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.pnlBody)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'pnlBody
        '
        Me.pnlBody.Controls.Add(Me.Frame_OpBalance)
        Me.pnlBody.Controls.Add(Me.Frame_AliasGrid)
        Me.pnlBody.Controls.Add(Me.Frame_OpBal)
        Me.pnlBody.Controls.Add(Me.chkMaintainBal)
        Me.pnlBody.Controls.Add(Me.Frame_CreditPeriod)
        Me.pnlBody.Controls.Add(Me.pnlCommission)
        Me.pnlBody.Controls.Add(Me.chkCostCentres)
        Me.pnlBody.Controls.Add(Me.chkInventoryVal)
        Me.pnlBody.Controls.Add(Me.chkActiveIntCalc)
        Me.pnlBody.Controls.Add(Me.Frame_CalcMethod)
        Me.pnlBody.Controls.Add(Me.Frame_Percentage)
        Me.pnlBody.Controls.Add(Me.Frame_EffectiveDate)
        Me.pnlBody.Controls.Add(Me.Frame_Currency)
        Me.pnlBody.Controls.Add(Me.Frame_PriceLevel)
        Me.pnlBody.Controls.Add(Me.Frame_MailingDetails)
        Me.pnlBody.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlBody.Controls.Add(Me.pnlAttachment)
        Me.pnlBody.Controls.Add(Me.PnlActivities)
        Me.pnlBody.Controls.Add(Me.Label6)
        Me.pnlBody.Controls.Add(Me.pnlVAT)
        Me.pnlBody.Controls.Add(Me.pnlDutyHead)
        Me.pnlBody.Controls.Add(Me.pnlDefaultVatTaxClass)
        Me.pnlBody.Controls.Add(Me.chkServiceTax)
        Me.pnlBody.Controls.Add(Me.chkExciseDetails)
        Me.pnlBody.Controls.Add(Me.chkIsFBTApplicable)
        Me.pnlBody.Controls.Add(Me.chkTcsApplicable)
        Me.pnlBody.Controls.Add(Me.pnlTCS)
        Me.pnlBody.Controls.Add(Me.pnlTDSApplicable)
        Me.pnlBody.Controls.Add(Me.pnlDepreciation)
        Me.pnlBody.Controls.Add(Me.pnlChequePrinting)
        Me.pnlBody.Controls.Add(Me.Frame_ClosingBalance)
        resources.ApplyResources(Me.pnlBody, "pnlBody")
        Me.pnlBody.Name = "pnlBody"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Name = "Label6"
        Me.Label6.TabStop = True
        '
        'pnlVAT
        '
        Me.pnlVAT.Controls.Add(Me.Label7)
        Me.pnlVAT.Controls.Add(Me.pnlTypeOfDutyTax)
        resources.ApplyResources(Me.pnlVAT, "pnlVAT")
        Me.pnlVAT.Name = "pnlVAT"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label7.Name = "Label7"
        Me.Label7.TabStop = True
        '
        'cboTypeOfDutyTax
        '
        Me.cboTypeOfDutyTax.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboTypeOfDutyTax.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboTypeOfDutyTax, "cboTypeOfDutyTax")
        Me.cboTypeOfDutyTax.Name = "cboTypeOfDutyTax"
        '
        'cboDefaultVatTaxClass
        '
        Me.cboDefaultVatTaxClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboDefaultVatTaxClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboDefaultVatTaxClass, "cboDefaultVatTaxClass")
        Me.cboDefaultVatTaxClass.Name = "cboDefaultVatTaxClass"
        '
        'chkUsedInVatReturn
        '
        resources.ApplyResources(Me.chkUsedInVatReturn, "chkUsedInVatReturn")
        Me.chkUsedInVatReturn.Name = "chkUsedInVatReturn"
        '
        'pnlTypeOfDutyTax
        '
        resources.ApplyResources(Me.pnlTypeOfDutyTax, "pnlTypeOfDutyTax")
        Me.pnlTypeOfDutyTax.Controls.Add(Me.cboTypeOfDutyTax)
        Me.pnlTypeOfDutyTax.Name = "pnlTypeOfDutyTax"
        '
        'pnlDefaultVatTaxClass
        '
        resources.ApplyResources(Me.pnlDefaultVatTaxClass, "pnlDefaultVatTaxClass")
        Me.pnlDefaultVatTaxClass.Controls.Add(Me.Label2)
        Me.pnlDefaultVatTaxClass.Controls.Add(Me.cboDefaultVatTaxClass)
        Me.pnlDefaultVatTaxClass.Controls.Add(Me.chkUsedInVatReturn)
        Me.pnlDefaultVatTaxClass.Controls.Add(Me.lblVatTinNo)
        Me.pnlDefaultVatTaxClass.Controls.Add(Me.txtVatTinNo)
        Me.pnlDefaultVatTaxClass.Name = "pnlDefaultVatTaxClass"
        '
        'txtVatTinNo
        '
        resources.ApplyResources(Me.txtVatTinNo, "txtVatTinNo")
        Me.txtVatTinNo.Name = "txtVatTinNo"
        '
        'lblVatTinNo
        '
        resources.ApplyResources(Me.lblVatTinNo, "lblVatTinNo")
        Me.lblVatTinNo.Name = "lblVatTinNo"
        '
        'txtAcNo
        '
        resources.ApplyResources(Me.txtAcNo, "txtAcNo")
        Me.txtAcNo.Name = "txtAcNo"
        '
        'lblAcNo
        '
        resources.ApplyResources(Me.lblAcNo, "lblAcNo")
        Me.lblAcNo.Name = "lblAcNo"
        '
        'chkServiceTax
        '
        resources.ApplyResources(Me.chkServiceTax, "chkServiceTax")
        Me.chkServiceTax.Name = "chkServiceTax"
        '
        'pnlTCS
        '
        Me.pnlTCS.Controls.Add(Me.Label9)
        Me.pnlTCS.Controls.Add(Me.cboNatureOfGoods)
        resources.ApplyResources(Me.pnlTCS, "pnlTCS")
        Me.pnlTCS.Name = "pnlTCS"
        '
        'cboNatureOfGoods
        '
        Me.cboNatureOfGoods.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboNatureOfGoods.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboNatureOfGoods, "cboNatureOfGoods")
        Me.cboNatureOfGoods.Name = "cboNatureOfGoods"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label9.Name = "Label9"
        Me.Label9.TabStop = True
        '
        'chkTcsApplicable
        '
        Me.chkTcsApplicable.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkTcsApplicable, "chkTcsApplicable")
        Me.chkTcsApplicable.Name = "chkTcsApplicable"
        '
        'txtDepreciation
        '
        resources.ApplyResources(Me.txtDepreciation, "txtDepreciation")
        Me.txtDepreciation.Name = "txtDepreciation"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'txtDepreciationIT
        '
        resources.ApplyResources(Me.txtDepreciationIT, "txtDepreciationIT")
        Me.txtDepreciationIT.Name = "txtDepreciationIT"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'txtDepOpBalCompany
        '
        resources.ApplyResources(Me.txtDepOpBalCompany, "txtDepOpBalCompany")
        Me.txtDepOpBalCompany.Name = "txtDepOpBalCompany"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'txtDepOpBalIT
        '
        resources.ApplyResources(Me.txtDepOpBalIT, "txtDepOpBalIT")
        Me.txtDepOpBalIT.Name = "txtDepOpBalIT"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'pnlChequePrinting
        '
        resources.ApplyResources(Me.pnlChequePrinting, "pnlChequePrinting")
        Me.pnlChequePrinting.Controls.Add(Me.Label16)
        Me.pnlChequePrinting.Controls.Add(Me.txtChequeFilename)
        Me.pnlChequePrinting.Controls.Add(Me.ButtonChequeFilename)
        Me.pnlChequePrinting.Controls.Add(Me.ButtonPreviewCheque)
        Me.pnlChequePrinting.Controls.Add(Me.Label19)
        Me.pnlChequePrinting.Controls.Add(Me.txtSignatory1)
        Me.pnlChequePrinting.Controls.Add(Me.Label17)
        Me.pnlChequePrinting.Controls.Add(Me.txtSignatory2)
        Me.pnlChequePrinting.Name = "pnlChequePrinting"
        '
        'txtSignatory2
        '
        resources.ApplyResources(Me.txtSignatory2, "txtSignatory2")
        Me.txtSignatory2.Name = "txtSignatory2"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'txtSignatory1
        '
        resources.ApplyResources(Me.txtSignatory1, "txtSignatory1")
        Me.txtSignatory1.Name = "txtSignatory1"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'ButtonPreviewCheque
        '
        resources.ApplyResources(Me.ButtonPreviewCheque, "ButtonPreviewCheque")
        Me.ButtonPreviewCheque.Name = "ButtonPreviewCheque"
        Me.ButtonPreviewCheque.UseVisualStyleBackColor = True
        '
        'txtChequeFilename
        '
        resources.ApplyResources(Me.txtChequeFilename, "txtChequeFilename")
        Me.txtChequeFilename.Name = "txtChequeFilename"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'ButtonChequeFilename
        '
        resources.ApplyResources(Me.ButtonChequeFilename, "ButtonChequeFilename")
        Me.ButtonChequeFilename.Name = "ButtonChequeFilename"
        Me.ButtonChequeFilename.UseVisualStyleBackColor = True
        '
        'pnlTDSApplicable
        '
        resources.ApplyResources(Me.pnlTDSApplicable, "pnlTDSApplicable")
        Me.pnlTDSApplicable.Controls.Add(Me.chkIsTDSApplicable)
        Me.pnlTDSApplicable.Controls.Add(Me.pnlTDSNatureOfPayment)
        Me.pnlTDSApplicable.Controls.Add(Me.chkIgnoreTDSExemptionLimit)
        Me.pnlTDSApplicable.Name = "pnlTDSApplicable"
        '
        'chkIsTDSApplicable
        '
        resources.ApplyResources(Me.chkIsTDSApplicable, "chkIsTDSApplicable")
        Me.chkIsTDSApplicable.Name = "chkIsTDSApplicable"
        '
        'pnlTDSNatureOfPayment
        '
        Me.pnlTDSNatureOfPayment.Controls.Add(Me.cboNatureofPayment)
        resources.ApplyResources(Me.pnlTDSNatureOfPayment, "pnlTDSNatureOfPayment")
        Me.pnlTDSNatureOfPayment.Name = "pnlTDSNatureOfPayment"
        '
        'cboNatureofPayment
        '
        Me.cboNatureofPayment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cboNatureofPayment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        resources.ApplyResources(Me.cboNatureofPayment, "cboNatureofPayment")
        Me.cboNatureofPayment.Name = "cboNatureofPayment"
        '
        'chkIgnoreTDSExemptionLimit
        '
        resources.ApplyResources(Me.chkIgnoreTDSExemptionLimit, "chkIgnoreTDSExemptionLimit")
        Me.chkIgnoreTDSExemptionLimit.Name = "chkIgnoreTDSExemptionLimit"
        '
        'tbTCS
        '
        resources.ApplyResources(Me.tbTCS, "tbTCS")
        Me.tbTCS.Controls.Add(Me.lblCommissionRate, 0, 1)
        Me.tbTCS.Controls.Add(Me.txtCommissionRate, 1, 1)
        Me.tbTCS.Name = "tbTCS"
        '
        'lblCommissionRate
        '
        resources.ApplyResources(Me.lblCommissionRate, "lblCommissionRate")
        Me.lblCommissionRate.BackColor = System.Drawing.Color.Transparent
        Me.lblCommissionRate.Name = "lblCommissionRate"
        '
        'txtCommissionRate
        '
        resources.ApplyResources(Me.txtCommissionRate, "txtCommissionRate")
        Me.txtCommissionRate.Name = "txtCommissionRate"
        '
        'pnlDepreciation
        '
        resources.ApplyResources(Me.pnlDepreciation, "pnlDepreciation")
        Me.pnlDepreciation.Name = "pnlDepreciation"
        '
        'pnlCommission
        '
        resources.ApplyResources(Me.pnlCommission, "pnlCommission")
        Me.pnlCommission.Controls.Add(Me.pnlCreditLimit)
        Me.pnlCommission.Controls.Add(Me.chkMaintainCommission)
        Me.pnlCommission.Controls.Add(Me.tbTCS)
        Me.pnlCommission.Controls.Add(Me.lblCommissionCalculationMethod)
        Me.pnlCommission.Controls.Add(Me.cboCommissionCalculationMethod)
        Me.pnlCommission.Controls.Add(Me.chkOverrideCommission)
        Me.pnlCommission.Controls.Add(Me.chkCommissionOnRealisation)
        Me.pnlCommission.Name = "pnlCommission"
        '
        'pnlCreditLimit
        '
        Me.pnlCreditLimit.Controls.Add(Me.lblCreditLimit)
        Me.pnlCreditLimit.Controls.Add(Me.txtCreditLimit)
        resources.ApplyResources(Me.pnlCreditLimit, "pnlCreditLimit")
        Me.pnlCreditLimit.Name = "pnlCreditLimit"
        '
        'txtCreditLimit
        '
        resources.ApplyResources(Me.txtCreditLimit, "txtCreditLimit")
        Me.txtCreditLimit.Name = "txtCreditLimit"
        '
        'lblCreditLimit
        '
        resources.ApplyResources(Me.lblCreditLimit, "lblCreditLimit")
        Me.lblCreditLimit.Name = "lblCreditLimit"
        '
        'chkMaintainCommission
        '
        resources.ApplyResources(Me.chkMaintainCommission, "chkMaintainCommission")
        Me.chkMaintainCommission.Name = "chkMaintainCommission"
        '
        'The frames' other controls: each label before its editor, in the frames the names imply
        '
        Me.Frame_AliasGrid.Controls.Add(Me.grdAlias)
        Me.grdAlias.Name = "grdAlias"
        Me.grdAlias.Size = New System.Drawing.Size(300, 60)
        Me.Frame_CreditPeriod.Controls.Add(Me.lblDefCreditPeriod)
        Me.Frame_CreditPeriod.Controls.Add(Me.txtDefCreditPeriod)
        Me.Frame_Percentage.Controls.Add(Me.lblPercentOfCalc)
        Me.Frame_Percentage.Controls.Add(Me.txtPercentCalc)
        Me.Frame_EffectiveDate.Controls.Add(Me.lblDtOfReconcile)
        Me.Frame_EffectiveDate.Controls.Add(Me.DTP_ReconcileDt)
        Me.XpGroupBox21.Controls.Add(Me.lblBillingAddress)
        Me.XpGroupBox21.Controls.Add(Me.cboBillingAddress)
        Me.XpGroupBox21.Controls.Add(Me.lblShippingAddress)
        Me.XpGroupBox21.Controls.Add(Me.cboShippingAddress)
        Me.TableLayoutPanel1.AutoSize = True
        Me.pnlAttachment.Controls.Add(Me.lblPicture)
        Me.pnlAttachment.Controls.Add(Me.cmdOpenAttachments)
        Me.cmdOpenAttachments.Size = New System.Drawing.Size(160, 25)
        Me.btnPicture.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnPicture.Width = 40
        Me.PnlActivities.Controls.Add(Me.lblNatureOfActivities)
        Me.PnlActivities.Controls.Add(Me.cboNatureOfActivities)
        Me.pnlDepreciation.Controls.Add(Me.Label10)
        Me.pnlDepreciation.Controls.Add(Me.txtDepreciation)
        Me.pnlDepreciation.Controls.Add(Me.Label13)
        Me.pnlDepreciation.Controls.Add(Me.txtDepreciationIT)
        Me.pnlDepreciation.Controls.Add(Me.Label14)
        Me.pnlDepreciation.Controls.Add(Me.txtDepOpBalCompany)
        Me.pnlDepreciation.Controls.Add(Me.Label15)
        Me.pnlDepreciation.Controls.Add(Me.txtDepOpBalIT)
        Me.Frame_ClosingBalance.Controls.Add(Me.Label18)
        Me.Frame_ClosingBalance.Controls.Add(Me.grdCBalance)
        Me.Frame_ClosingBalance.Controls.Add(Me.Panel1)
        Me.grdCBalance.Name = "grdCBalance"
        Me.grdCBalance.Size = New System.Drawing.Size(400, 100)
        Me.Panel1.Controls.Add(Me.lblDr)
        Me.Panel1.Controls.Add(Me.lblTotDrVal)
        Me.Panel1.Controls.Add(Me.lblCr)
        Me.Panel1.Controls.Add(Me.lblTotCrVal)
        Me.Panel1.Controls.Add(Me.lblDiff)
        Me.Panel1.Controls.Add(Me.lblTotDiffVal)
        Me.chkCommissionOnRealisation.Name = "chkCommissionOnRealisation"
        resources.ApplyResources(Me.chkCommissionOnRealisation, "chkCommissionOnRealisation")
        Me.tbTCS.ColumnCount = 2
        Me.tbTCS.AutoSize = True
        Me.pnlBody.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.pnlBody.WrapContents = False
        Me.pnlVAT.AutoSize = True
        Me.pnlTDSApplicable.AutoSize = True
        Me.Label6.AutoSize = True
        Me.Label7.AutoSize = True
        Me.chkMaintainBal.AutoSize = True
        Me.chkCostCentres.AutoSize = True
        Me.chkInventoryVal.AutoSize = True
        Me.chkActiveIntCalc.AutoSize = True
        Me.chkServiceTax.AutoSize = True
        Me.chkExciseDetails.AutoSize = True
        Me.chkIsFBTApplicable.AutoSize = True
        Me.chkTcsApplicable.AutoSize = True
        Me.chkIsTDSApplicable.AutoSize = True
        Me.chkIgnoreTDSExemptionLimit.AutoSize = True
        Me.chkUsedInVatReturn.AutoSize = True
        Me.chkMaintainCommission.AutoSize = True
        Me.chkOverrideCommission.AutoSize = True
        Me.chkCommissionOnRealisation.AutoSize = True
        Me.lblCommissionRate.AutoSize = True
        '
        'frmTestLedger
        '
        resources.ApplyResources(Me, "$this")
        Me.KeyPreview = True
        Me.Name = "frmTestLedger"
        '
        'rdoType, the navigation panel (append and search) and the bottom toolbar
        '
        Me.rdoType = New Landevel.UI.XpRadioButton()
        Me.rdoType.Name = "rdoType"
        Me.rdoType.Visible = False
        Me.AppendNItem = New System.Windows.Forms.ToolStripButton("Add")
        Me.AppendNItem.Name = "AppendNItem"
        Me.SearchItem = New System.Windows.Forms.ToolStripButton("Search")
        Me.SearchItem.Name = "SearchItem"
        Me.NavigationStrip = New System.Windows.Forms.ToolStrip(Me.AppendNItem, Me.SearchItem)
        Me.NavigationStrip.Name = "NavigationStrip"
        Me.pnlNew = New System.Windows.Forms.Panel()
        Me.pnlNew.Name = "pnlNew"
        Me.pnlNew.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlNew.Height = 25
        Me.pnlNew.Controls.Add(Me.NavigationStrip)
        Me.BottomtoolStrip = New System.Windows.Forms.ToolStrip()
        Me.BottomtoolStrip.Name = "BottomtoolStrip"
        Me.BottomtoolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.Add(Me.rdoType)
        Me.Controls.Add(Me.pnlNew)
        Me.Controls.Add(Me.BottomtoolStrip)
        Me.Controls.Add(Me.Panel4)
        Me.TableLayoutPanel.SetColumnSpan(Me, 2)
        Me.Controls.SetChildIndex(Me.Panel4, 0)
        Me.Controls.SetChildIndex(Me.barDockControlLeft, 0)
        Me.Controls.SetChildIndex(Me.barDockControlRight, 0)
        Me.Controls.SetChildIndex(Me.barDockControlBottom, 0)
        Me.Controls.SetChildIndex(Me.barDockControlTop, 0)
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDutyHead.ResumeLayout(False)
        Me.cmdOpenAttachments.ResumeLayout(False)
        Me.XpGroupBox21.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Frame_OpBal.ResumeLayout(False)
        Me.Frame_OpBal.PerformLayout()
        Me.Frame_PriceLevel.ResumeLayout(False)
        Me.Frame_PriceLevel.PerformLayout()
        Me.Frame_Currency.ResumeLayout(False)
        Me.Frame_Currency.PerformLayout()
        Me.Frame_AliasGrid.ResumeLayout(False)
        Me.Frame_AliasGrid.PerformLayout()
        Me.Frame_OpBalance.ResumeLayout(False)
        Me.Frame_OpBalance.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Frame_MailingDetails.ResumeLayout(False)
        Me.Frame_MailingDetails.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.pnlBody.ResumeLayout(False)
        Me.pnlBody.PerformLayout()
        Me.pnlVAT.ResumeLayout(False)
        Me.pnlVAT.PerformLayout()
        Me.pnlTypeOfDutyTax.ResumeLayout(False)
        Me.pnlTypeOfDutyTax.PerformLayout()
        Me.pnlDefaultVatTaxClass.ResumeLayout(False)
        Me.pnlDefaultVatTaxClass.PerformLayout()
        Me.pnlTCS.ResumeLayout(False)
        Me.pnlTCS.PerformLayout()
        Me.pnlChequePrinting.ResumeLayout(False)
        Me.pnlChequePrinting.PerformLayout()
        Me.pnlTDSApplicable.ResumeLayout(False)
        Me.pnlTDSApplicable.PerformLayout()
        Me.pnlTDSNatureOfPayment.ResumeLayout(False)
        Me.pnlTDSNatureOfPayment.PerformLayout()
        Me.tbTCS.ResumeLayout(False)
        Me.tbTCS.PerformLayout()
        Me.pnlCommission.ResumeLayout(False)
        Me.pnlCommission.PerformLayout()
        Me.pnlCreditLimit.ResumeLayout(False)
        Me.pnlCreditLimit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
