<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSDetailsOLD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOSDetailsOLD))
        Me.lblSalesGodown = New System.Windows.Forms.Label
        Me.lblSalesPriceLevel = New System.Windows.Forms.Label
        Me.tbMain = New System.Windows.Forms.TableLayoutPanel
        Me.cboSalesGodown = New Landevel.UI.XpComboBox
        Me.cboSalesPriceLevel = New Landevel.UI.XpComboBox
        Me.tbMain.SuspendLayout()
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
        'frmPOSDetailsOLD
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.tbMain)
        Me.Name = "frmPOSDetailsOLD"
        Me.tbMain.ResumeLayout(False)
        Me.tbMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblSalesGodown As System.Windows.Forms.Label
    Friend WithEvents lblSalesPriceLevel As System.Windows.Forms.Label
    Friend WithEvents tbMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cboSalesGodown As Landevel.UI.XpComboBox
    Friend WithEvents cboSalesPriceLevel As Landevel.UI.XpComboBox
    Friend WithEvents grd As GridExtensions.DataEntryGrid
End Class
