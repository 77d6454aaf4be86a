#Region " Imports "

Imports BELMEVEL.UI.Controls
Imports Landevel.UI
Imports Syncfusion.Windows.Forms
Imports Syncfusion.Windows.Forms.Tools

#End Region

Partial Class DlgCRStockVoucher
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkNarration = New Landevel.UI.XpCheckBox
        Me.DtpFrom = New System.Windows.Forms.DateTimePicker
        Me.cboStockItemName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboSortMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboAppName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblName = New System.Windows.Forms.Label
        Me.lblSortingMethod = New System.Windows.Forms.Label
        Me.lblAppearanceOfNames = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkShowQty = New Landevel.UI.XpCheckBox
        Me.chkShowRates = New Landevel.UI.XpCheckBox
        Me.chkShowValues = New Landevel.UI.XpCheckBox
        Me.chkShowGoodInwards = New Landevel.UI.XpCheckBox
        Me.chkShowGoodOutwards = New Landevel.UI.XpCheckBox
        Me.chkShowClosingBalance = New Landevel.UI.XpCheckBox
        Me.chkShowConsumptionGrossProfit = New Landevel.UI.XpCheckBox
        Me.chkUseDefaultValuation = New Landevel.UI.XpCheckBox
        Me.lblElse = New System.Windows.Forms.Label
        Me.ComboBox1 = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboVoucherType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboUnits = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblUnits = New System.Windows.Forms.Label
        Me.cboBatch = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(11, 3)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(471, 259)
        Me.TabControlExt2.TabIndex = 0
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkNarration)
        Me.TabPageExt1.Controls.Add(Me.DtpFrom)
        Me.TabPageExt1.Controls.Add(Me.cboStockItemName)
        Me.TabPageExt1.Controls.Add(Me.cboSortMethod)
        Me.TabPageExt1.Controls.Add(Me.cboAppName)
        Me.TabPageExt1.Controls.Add(Me.lblName)
        Me.TabPageExt1.Controls.Add(Me.lblSortingMethod)
        Me.TabPageExt1.Controls.Add(Me.lblAppearanceOfNames)
        Me.TabPageExt1.Controls.Add(Me.Label6)
        Me.TabPageExt1.Controls.Add(Me.chkShowQty)
        Me.TabPageExt1.Controls.Add(Me.chkShowRates)
        Me.TabPageExt1.Controls.Add(Me.chkShowValues)
        Me.TabPageExt1.Controls.Add(Me.chkShowGoodInwards)
        Me.TabPageExt1.Controls.Add(Me.chkShowGoodOutwards)
        Me.TabPageExt1.Controls.Add(Me.chkShowClosingBalance)
        Me.TabPageExt1.Controls.Add(Me.chkShowConsumptionGrossProfit)
        Me.TabPageExt1.Controls.Add(Me.chkUseDefaultValuation)
        Me.TabPageExt1.Controls.Add(Me.lblElse)
        Me.TabPageExt1.Controls.Add(Me.ComboBox1)
        Me.TabPageExt1.Controls.Add(Me.cboVoucherType)
        Me.TabPageExt1.Controls.Add(Me.Label4)
        Me.TabPageExt1.Controls.Add(Me.Label5)
        Me.TabPageExt1.Controls.Add(Me.cboUnits)
        Me.TabPageExt1.Controls.Add(Me.lblUnits)
        Me.TabPageExt1.Controls.Add(Me.cboBatch)
        Me.TabPageExt1.Controls.Add(Me.Label1)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 21)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(468, 236)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "General"
        Me.TabPageExt1.ThemesEnabled = False
        '
        'chkNarration
        '
        Me.chkNarration.AutoSize = True
        Me.chkNarration.Location = New System.Drawing.Point(22, 163)
        Me.chkNarration.Name = "chkNarration"
        Me.chkNarration.Size = New System.Drawing.Size(191, 18)
        Me.chkNarration.TabIndex = 66
        Me.chkNarration.Text = "Show Narration for True Accounts"
        Me.chkNarration.UseVisualStyleBackColor = True
        '
        'DtpFrom
        '
        Me.DtpFrom.Checked = False
        Me.DtpFrom.Enabled = False
        Me.DtpFrom.Location = New System.Drawing.Point(131, 125)
        Me.DtpFrom.Name = "DtpFrom"
        Me.DtpFrom.ShowCheckBox = True
        Me.DtpFrom.Size = New System.Drawing.Size(82, 20)
        Me.DtpFrom.TabIndex = 48
        '
        'cboStockItemName
        '
        Me.cboStockItemName.DropDownHeight = 100
        Me.cboStockItemName.DropDownWidth = 121
        Me.cboStockItemName.IntegralHeight = False
        Me.cboStockItemName.Location = New System.Drawing.Point(91, 945)
        Me.cboStockItemName.Name = "cboStockItemName"
        Me.cboStockItemName.Size = New System.Drawing.Size(121, 21)
        Me.cboStockItemName.TabIndex = 46
        '
        'cboSortMethod
        '
        Me.cboSortMethod.DropDownHeight = 100
        Me.cboSortMethod.DropDownWidth = 121
        Me.cboSortMethod.IntegralHeight = False
        Me.cboSortMethod.Location = New System.Drawing.Point(107, 974)
        Me.cboSortMethod.Name = "cboSortMethod"
        Me.cboSortMethod.Size = New System.Drawing.Size(141, 21)
        Me.cboSortMethod.TabIndex = 40
        '
        'cboAppName
        '
        Me.cboAppName.DropDownHeight = 100
        Me.cboAppName.DropDownWidth = 121
        Me.cboAppName.IntegralHeight = False
        Me.cboAppName.Location = New System.Drawing.Point(107, 1001)
        Me.cboAppName.Name = "cboAppName"
        Me.cboAppName.Size = New System.Drawing.Size(141, 21)
        Me.cboAppName.TabIndex = 63
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Enabled = False
        Me.lblName.Location = New System.Drawing.Point(26, 947)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(60, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Stock Item"
        '
        'lblSortingMethod
        '
        Me.lblSortingMethod.AutoSize = True
        Me.lblSortingMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblSortingMethod.Location = New System.Drawing.Point(26, 978)
        Me.lblSortingMethod.Name = "lblSortingMethod"
        Me.lblSortingMethod.Size = New System.Drawing.Size(73, 13)
        Me.lblSortingMethod.TabIndex = 1
        Me.lblSortingMethod.Text = "Sorting Order"
        '
        'lblAppearanceOfNames
        '
        Me.lblAppearanceOfNames.AutoSize = True
        Me.lblAppearanceOfNames.BackColor = System.Drawing.Color.Transparent
        Me.lblAppearanceOfNames.Location = New System.Drawing.Point(26, 1005)
        Me.lblAppearanceOfNames.Name = "lblAppearanceOfNames"
        Me.lblAppearanceOfNames.Size = New System.Drawing.Size(111, 13)
        Me.lblAppearanceOfNames.TabIndex = 17
        Me.lblAppearanceOfNames.Text = "Appearance of Names"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(26, 784)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Show All:"
        '
        'chkShowQty
        '
        Me.chkShowQty.AutoSize = True
        Me.chkShowQty.Location = New System.Drawing.Point(44, 803)
        Me.chkShowQty.Name = "chkShowQty"
        Me.chkShowQty.Size = New System.Drawing.Size(123, 18)
        Me.chkShowQty.TabIndex = 14
        Me.chkShowQty.Text = "Qty (Received, Issue)"
        Me.chkShowQty.UseVisualStyleBackColor = True
        '
        'chkShowRates
        '
        Me.chkShowRates.AutoSize = True
        Me.chkShowRates.Location = New System.Drawing.Point(44, 822)
        Me.chkShowRates.Name = "chkShowRates"
        Me.chkShowRates.Size = New System.Drawing.Size(127, 18)
        Me.chkShowRates.TabIndex = 15
        Me.chkShowRates.Text = "Rates (Received, Issue)"
        Me.chkShowRates.UseVisualStyleBackColor = True
        '
        'chkShowValues
        '
        Me.chkShowValues.AutoSize = True
        Me.chkShowValues.Location = New System.Drawing.Point(44, 841)
        Me.chkShowValues.Name = "chkShowValues"
        Me.chkShowValues.Size = New System.Drawing.Size(134, 18)
        Me.chkShowValues.TabIndex = 16
        Me.chkShowValues.Text = "Value (Received, Issue)"
        Me.chkShowValues.UseVisualStyleBackColor = True
        '
        'chkShowGoodInwards
        '
        Me.chkShowGoodInwards.AutoSize = True
        Me.chkShowGoodInwards.Location = New System.Drawing.Point(236, 822)
        Me.chkShowGoodInwards.Name = "chkShowGoodInwards"
        Me.chkShowGoodInwards.Size = New System.Drawing.Size(86, 18)
        Me.chkShowGoodInwards.TabIndex = 3
        Me.chkShowGoodInwards.Text = "Good Inward"
        Me.chkShowGoodInwards.UseVisualStyleBackColor = True
        '
        'chkShowGoodOutwards
        '
        Me.chkShowGoodOutwards.AutoSize = True
        Me.chkShowGoodOutwards.Location = New System.Drawing.Point(236, 841)
        Me.chkShowGoodOutwards.Name = "chkShowGoodOutwards"
        Me.chkShowGoodOutwards.Size = New System.Drawing.Size(91, 18)
        Me.chkShowGoodOutwards.TabIndex = 4
        Me.chkShowGoodOutwards.Text = "Good Outward"
        Me.chkShowGoodOutwards.UseVisualStyleBackColor = True
        '
        'chkShowClosingBalance
        '
        Me.chkShowClosingBalance.AutoSize = True
        Me.chkShowClosingBalance.Location = New System.Drawing.Point(236, 803)
        Me.chkShowClosingBalance.Name = "chkShowClosingBalance"
        Me.chkShowClosingBalance.Size = New System.Drawing.Size(106, 18)
        Me.chkShowClosingBalance.TabIndex = 5
        Me.chkShowClosingBalance.Text = "Closing Balance"
        Me.chkShowClosingBalance.UseVisualStyleBackColor = True
        '
        'chkShowConsumptionGrossProfit
        '
        Me.chkShowConsumptionGrossProfit.AutoSize = True
        Me.chkShowConsumptionGrossProfit.Location = New System.Drawing.Point(44, 860)
        Me.chkShowConsumptionGrossProfit.Name = "chkShowConsumptionGrossProfit"
        Me.chkShowConsumptionGrossProfit.Size = New System.Drawing.Size(112, 18)
        Me.chkShowConsumptionGrossProfit.TabIndex = 18
        Me.chkShowConsumptionGrossProfit.Text = "Gross Profit/Loss"
        Me.chkShowConsumptionGrossProfit.UseVisualStyleBackColor = True
        '
        'chkUseDefaultValuation
        '
        Me.chkUseDefaultValuation.AutoSize = True
        Me.chkUseDefaultValuation.Location = New System.Drawing.Point(46, 1022)
        Me.chkUseDefaultValuation.Name = "chkUseDefaultValuation"
        Me.chkUseDefaultValuation.Size = New System.Drawing.Size(132, 18)
        Me.chkUseDefaultValuation.TabIndex = 64
        Me.chkUseDefaultValuation.Text = "Use Default Valuation"
        Me.chkUseDefaultValuation.UseVisualStyleBackColor = True
        '
        'lblElse
        '
        Me.lblElse.AutoSize = True
        Me.lblElse.BackColor = System.Drawing.Color.Transparent
        Me.lblElse.ForeColor = System.Drawing.Color.Black
        Me.lblElse.Location = New System.Drawing.Point(26, 88)
        Me.lblElse.Name = "lblElse"
        Me.lblElse.Size = New System.Drawing.Size(38, 26)
        Me.lblElse.TabIndex = 76
        Me.lblElse.Text = "Show" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Report" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "By:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownHeight = 100
        Me.ComboBox1.DropDownWidth = 121
        Me.ComboBox1.IntegralHeight = False
        Me.ComboBox1.Items.AddRange(New Object() {"Feild"})
        Me.ComboBox1.Location = New System.Drawing.Point(131, 1031)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(81, 21)
        Me.ComboBox1.TabIndex = 41
        Me.ComboBox1.Visible = False
        '
        'cboVoucherType
        '
        Me.cboVoucherType.DropDownHeight = 100
        Me.cboVoucherType.DropDownWidth = 121
        Me.cboVoucherType.IntegralHeight = False
        Me.cboVoucherType.Items.AddRange(New Object() {"COMMERCIALONLY", "COMPLETEPACK", "QLBOX"})
        Me.cboVoucherType.Location = New System.Drawing.Point(81, 935)
        Me.cboVoucherType.Name = "cboVoucherType"
        Me.cboVoucherType.Size = New System.Drawing.Size(131, 21)
        Me.cboVoucherType.TabIndex = 58
        Me.cboVoucherType.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(26, 183)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Units:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(93, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Units 1:"
        '
        'cboUnits
        '
        Me.cboUnits.DropDownHeight = 100
        Me.cboUnits.DropDownWidth = 121
        Me.cboUnits.IntegralHeight = False
        Me.cboUnits.Items.AddRange(New Object() {"Box", "Feet", "IN", "Kilogram", "Litres", "Meter"})
        Me.cboUnits.Location = New System.Drawing.Point(131, 180)
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.Size = New System.Drawing.Size(81, 21)
        Me.cboUnits.TabIndex = 57
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.BackColor = System.Drawing.Color.Transparent
        Me.lblUnits.ForeColor = System.Drawing.Color.Black
        Me.lblUnits.Location = New System.Drawing.Point(26, 766)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(36, 13)
        Me.lblUnits.TabIndex = 27
        Me.lblUnits.Text = "Units:"
        Me.lblUnits.Visible = False
        '
        'cboBatch
        '
        Me.cboBatch.DropDownHeight = 100
        Me.cboBatch.DropDownWidth = 121
        Me.cboBatch.IntegralHeight = False
        Me.cboBatch.Location = New System.Drawing.Point(107, 158)
        Me.cboBatch.Name = "cboBatch"
        Me.cboBatch.Size = New System.Drawing.Size(171, 21)
        Me.cboBatch.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(26, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Serial/Batch:"
        '
        'DlgCRStockVoucher
        '
        Me.ClientSize = New System.Drawing.Size(493, 294)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRStockVoucher"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabPageExt1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents DtpFrom As System.Windows.Forms.DateTimePicker
    Public WithEvents cboStockItemName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboSortMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblSortingMethod As System.Windows.Forms.Label
    Public WithEvents lblAppearanceOfNames As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents chkShowQty As Landevel.UI.XpCheckBox
    Public WithEvents chkShowRates As Landevel.UI.XpCheckBox
    Public WithEvents chkShowValues As Landevel.UI.XpCheckBox
    Public WithEvents chkShowGoodInwards As Landevel.UI.XpCheckBox
    Public WithEvents chkShowGoodOutwards As Landevel.UI.XpCheckBox
    Public WithEvents chkShowClosingBalance As Landevel.UI.XpCheckBox
    Public WithEvents chkShowConsumptionGrossProfit As Landevel.UI.XpCheckBox
    Public WithEvents chkUseDefaultValuation As Landevel.UI.XpCheckBox
    Public WithEvents lblElse As System.Windows.Forms.Label
    Private WithEvents ComboBox1 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents cboVoucherType As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents cboUnits As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblUnits As System.Windows.Forms.Label
    Private WithEvents cboBatch As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents chkNarration As Landevel.UI.XpCheckBox

End Class
