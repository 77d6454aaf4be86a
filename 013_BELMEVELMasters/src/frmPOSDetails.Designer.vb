<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSDetails
    Inherits BaseDialog2

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOSDetails))
        Me.lblSalesGodown = New System.Windows.Forms.Label
        Me.lblSalesPriceLevel = New System.Windows.Forms.Label
        Me.tbMain = New System.Windows.Forms.TableLayoutPanel
        Me.cboSalesGodown = New Landevel.UI.XpComboBox
        Me.cboSalesPriceLevel = New Landevel.UI.XpComboBox
        Me.GroupBox1 = New Landevel.UI.XpGroupBox2a
        Me.tlpnlLedgerDetails = New System.Windows.Forms.TableLayoutPanel
        Me.lblLedger = New System.Windows.Forms.Label
        Me.lblRoundingMethod = New System.Windows.Forms.Label
        Me.lblRoundingLimit = New System.Windows.Forms.Label
        Me.cboSalesLedger = New Landevel.UI.XpComboBox
        Me.cboTaxLedger = New Landevel.UI.XpComboBox
        Me.cboRoundingLedger = New Landevel.UI.XpComboBox
        Me.cboRoundingMethod = New Landevel.UI.XpComboBox
        Me.txtRoundingLimit = New Landevel.UI.XpTextBox2
        Me.lblSales = New System.Windows.Forms.Label
        Me.lblTaxes = New System.Windows.Forms.Label
        Me.lblRounding = New System.Windows.Forms.Label
        Me.XpGroupBox2a1 = New Landevel.UI.XpGroupBox2a
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboStockGroup = New Landevel.UI.XpComboBox
        Me.cboFilter = New Landevel.UI.XpComboBox
        Me.cboStockCategory = New Landevel.UI.XpComboBox
        Me.tbMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tlpnlLedgerDetails.SuspendLayout()
        Me.XpGroupBox2a1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSalesGodown
        '
        resources.ApplyResources(Me.lblSalesGodown, "lblSalesGodown")
        Me.lblSalesGodown.Name = "lblSalesGodown"
        '
        'lblSalesPriceLevel
        '
        resources.ApplyResources(Me.lblSalesPriceLevel, "lblSalesPriceLevel")
        Me.lblSalesPriceLevel.Name = "lblSalesPriceLevel"
        '
        'tbMain
        '
        resources.ApplyResources(Me.tbMain, "tbMain")
        Me.tbMain.Controls.Add(Me.lblSalesGodown, 0, 0)
        Me.tbMain.Controls.Add(Me.lblSalesPriceLevel, 0, 1)
        Me.tbMain.Controls.Add(Me.cboSalesGodown, 1, 0)
        Me.tbMain.Controls.Add(Me.cboSalesPriceLevel, 1, 1)
        Me.tbMain.Name = "tbMain"
        '
        'cboSalesGodown
        '
        Me.cboSalesGodown.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboSalesGodown, "cboSalesGodown")
        Me.cboSalesGodown.Name = "cboSalesGodown"
        Me.cboSalesGodown.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboSalesGodown.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'cboSalesPriceLevel
        '
        Me.cboSalesPriceLevel.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboSalesPriceLevel, "cboSalesPriceLevel")
        Me.cboSalesPriceLevel.Name = "cboSalesPriceLevel"
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboSalesPriceLevel.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'GroupBox1
        '
        Me.GroupBox1.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.GroupBox1.Controls.Add(Me.tlpnlLedgerDetails)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        '
        'tlpnlLedgerDetails
        '
        resources.ApplyResources(Me.tlpnlLedgerDetails, "tlpnlLedgerDetails")
        Me.tlpnlLedgerDetails.Controls.Add(Me.lblLedger, 0, 0)
        Me.tlpnlLedgerDetails.Controls.Add(Me.lblRoundingMethod, 0, 3)
        Me.tlpnlLedgerDetails.Controls.Add(Me.lblRoundingLimit, 0, 4)
        Me.tlpnlLedgerDetails.Controls.Add(Me.cboSalesLedger, 1, 0)
        Me.tlpnlLedgerDetails.Controls.Add(Me.cboTaxLedger, 1, 1)
        Me.tlpnlLedgerDetails.Controls.Add(Me.cboRoundingLedger, 1, 2)
        Me.tlpnlLedgerDetails.Controls.Add(Me.cboRoundingMethod, 1, 3)
        Me.tlpnlLedgerDetails.Controls.Add(Me.txtRoundingLimit, 1, 4)
        Me.tlpnlLedgerDetails.Controls.Add(Me.lblSales, 0, 0)
        Me.tlpnlLedgerDetails.Controls.Add(Me.lblTaxes, 0, 1)
        Me.tlpnlLedgerDetails.Controls.Add(Me.lblRounding, 0, 2)
        Me.tlpnlLedgerDetails.Name = "tlpnlLedgerDetails"
        '
        'lblLedger
        '
        resources.ApplyResources(Me.lblLedger, "lblLedger")
        Me.lblLedger.Name = "lblLedger"
        '
        'lblRoundingMethod
        '
        resources.ApplyResources(Me.lblRoundingMethod, "lblRoundingMethod")
        Me.lblRoundingMethod.Name = "lblRoundingMethod"
        '
        'lblRoundingLimit
        '
        resources.ApplyResources(Me.lblRoundingLimit, "lblRoundingLimit")
        Me.lblRoundingLimit.Name = "lblRoundingLimit"
        '
        'cboSalesLedger
        '
        Me.cboSalesLedger.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboSalesLedger, "cboSalesLedger")
        Me.tlpnlLedgerDetails.SetColumnSpan(Me.cboSalesLedger, 2)
        Me.cboSalesLedger.Name = "cboSalesLedger"
        Me.cboSalesLedger.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboSalesLedger.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'cboTaxLedger
        '
        Me.cboTaxLedger.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboTaxLedger, "cboTaxLedger")
        Me.tlpnlLedgerDetails.SetColumnSpan(Me.cboTaxLedger, 2)
        Me.cboTaxLedger.Name = "cboTaxLedger"
        Me.cboTaxLedger.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboTaxLedger.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'cboRoundingLedger
        '
        Me.cboRoundingLedger.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboRoundingLedger, "cboRoundingLedger")
        Me.tlpnlLedgerDetails.SetColumnSpan(Me.cboRoundingLedger, 2)
        Me.cboRoundingLedger.Name = "cboRoundingLedger"
        Me.cboRoundingLedger.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboRoundingLedger.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'cboRoundingMethod
        '
        Me.cboRoundingMethod.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboRoundingMethod, "cboRoundingMethod")
        Me.tlpnlLedgerDetails.SetColumnSpan(Me.cboRoundingMethod, 2)
        Me.cboRoundingMethod.Name = "cboRoundingMethod"
        Me.cboRoundingMethod.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboRoundingMethod.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'txtRoundingLimit
        '
        resources.ApplyResources(Me.txtRoundingLimit, "txtRoundingLimit")
        Me.tlpnlLedgerDetails.SetColumnSpan(Me.txtRoundingLimit, 2)
        Me.txtRoundingLimit.Name = "txtRoundingLimit"
        '
        'lblSales
        '
        resources.ApplyResources(Me.lblSales, "lblSales")
        Me.lblSales.Name = "lblSales"
        '
        'lblTaxes
        '
        resources.ApplyResources(Me.lblTaxes, "lblTaxes")
        Me.lblTaxes.Name = "lblTaxes"
        '
        'lblRounding
        '
        resources.ApplyResources(Me.lblRounding, "lblRounding")
        Me.lblRounding.Name = "lblRounding"
        '
        'XpGroupBox2a1
        '
        Me.XpGroupBox2a1.BorderColor = System.Drawing.SystemColors.Desktop
        Me.XpGroupBox2a1.Controls.Add(Me.TableLayoutPanel1)
        resources.ApplyResources(Me.XpGroupBox2a1, "XpGroupBox2a1")
        Me.XpGroupBox2a1.Name = "XpGroupBox2a1"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboStockGroup, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cboFilter, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cboStockCategory, 1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cboStockGroup
        '
        Me.cboStockGroup.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboStockGroup, "cboStockGroup")
        Me.cboStockGroup.Name = "cboStockGroup"
        Me.cboStockGroup.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboStockGroup.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'cboFilter
        '
        Me.cboFilter.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboFilter, "cboFilter")
        Me.cboFilter.Name = "cboFilter"
        Me.cboFilter.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboFilter.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'cboStockCategory
        '
        Me.cboStockCategory.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(230, Byte), Integer))
        resources.ApplyResources(Me.cboStockCategory, "cboStockCategory")
        Me.cboStockCategory.Name = "cboStockCategory"
        Me.cboStockCategory.SelListArrowColors.ArrowBorderBrightColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(3, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowBorderColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowBorderDarkColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowDisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowDisabledColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowInnerColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowInnerDarkColor = System.Drawing.Color.FromArgb(CType(CType(133, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(111, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowInnerLightColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowInnerSunkenColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cboStockCategory.SelListArrowColors.ArrowUnpushedColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(60, Byte), Integer))
        '
        'frmPOSDetails
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tbMain)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.XpGroupBox2a1)
        Me.Name = "frmPOSDetails"
        Me.tbMain.ResumeLayout(False)
        Me.tbMain.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.tlpnlLedgerDetails.ResumeLayout(False)
        Me.tlpnlLedgerDetails.PerformLayout()
        Me.XpGroupBox2a1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSalesGodown As System.Windows.Forms.Label
    Friend WithEvents lblSalesPriceLevel As System.Windows.Forms.Label
    Friend WithEvents tbMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboSalesGodown As Landevel.UI.XpComboBox
    Friend WithEvents cboSalesPriceLevel As Landevel.UI.XpComboBox
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents GroupBox1 As Landevel.UI.XpGroupBox2a
    Friend WithEvents tlpnlLedgerDetails As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLedger As System.Windows.Forms.Label
    Friend WithEvents lblRoundingMethod As System.Windows.Forms.Label
    Friend WithEvents lblRoundingLimit As System.Windows.Forms.Label
    Friend WithEvents cboSalesLedger As Landevel.UI.XpComboBox
    Friend WithEvents cboTaxLedger As Landevel.UI.XpComboBox
    Friend WithEvents cboRoundingLedger As Landevel.UI.XpComboBox
    Friend WithEvents cboRoundingMethod As Landevel.UI.XpComboBox
    Friend WithEvents txtRoundingLimit As Landevel.UI.XpTextBox2
    Friend WithEvents lblSales As System.Windows.Forms.Label
    Friend WithEvents lblTaxes As System.Windows.Forms.Label
    Friend WithEvents lblRounding As System.Windows.Forms.Label
    Friend WithEvents XpGroupBox2a1 As Landevel.UI.XpGroupBox2a
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboStockGroup As Landevel.UI.XpComboBox
    Friend WithEvents cboFilter As Landevel.UI.XpComboBox
    Friend WithEvents cboStockCategory As Landevel.UI.XpComboBox
End Class
