Partial Class DlgCRStockItemMonthlySummary
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.pnlFormat = New System.Windows.Forms.Panel
        Me.pnlFormat.Name = "pnlFormat"
        Me.TabPageExt1.Controls.Add(Me.pnlFormat)
        Me.rdGrossSales = New System.Windows.Forms.RadioButton
        Me.rdGrossSales.Name = "rdGrossSales"
        Me.rdGrossSales.Text = "Gross Sales"
        Me.TabPageExt1.Controls.Add(Me.rdGrossSales)
        Me.radFinancial = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.radFinancial.Name = "radFinancial"
        Me.TabPageExt1.Controls.Add(Me.radFinancial)
        Me.cboBatchViewMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboBatchViewMethod.Name = "cboBatchViewMethod"
        Me.TabPageExt1.Controls.Add(Me.cboBatchViewMethod)
        Me.cboRegions = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboRegions.Name = "cboRegions"
        Me.TabPageExt1.Controls.Add(Me.cboRegions)
        Me.cboBusinessUnit = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboBusinessUnit.Name = "cboBusinessUnit"
        Me.TabPageExt1.Controls.Add(Me.cboBusinessUnit)
        Me.cboSBU = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboSBU.Name = "cboSBU"
        Me.TabPageExt1.Controls.Add(Me.cboSBU)
        Me.chkShowUnit2 = New Landevel.UI.XpCheckBox
        Me.chkShowUnit3 = New Landevel.UI.XpCheckBox
        Me.lblUnits = New System.Windows.Forms.Label
        Me.CheckBox1 = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboUnits = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboMyPeriod = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboStockItemName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblItemName = New System.Windows.Forms.Label
        Me.cboShowGraphByValues = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboShowGraph = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboAppName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.chkShowQty = New Landevel.UI.XpCheckBox
        Me.lblAppNames = New System.Windows.Forms.Label
        Me.lblPeriodicityToUse = New System.Windows.Forms.Label
        Me.lblGraph = New System.Windows.Forms.Label
        Me.lblShowwithGraph = New System.Windows.Forms.Label
        Me.lblShowGraphwithVal = New System.Windows.Forms.Label
        Me.pbxOptions = New System.Windows.Forms.Panel
        Me.chkShowVal = New Landevel.UI.XpCheckBox
        Me.chkGoodIn = New Landevel.UI.XpCheckBox
        Me.chkGoodOut = New Landevel.UI.XpCheckBox
        Me.chkClosBal = New Landevel.UI.XpCheckBox
        Me.chkConsGrossProfit = New Landevel.UI.XpCheckBox
        Me.chkAltUnits = New Landevel.UI.XpCheckBox
        Me.chkCompUnits = New Landevel.UI.XpCheckBox
        Me.chkAvgDet = New Landevel.UI.XpCheckBox
        Me.lblBatchName = New System.Windows.Forms.Label
        Me.cboBatch = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.chkHighLow = New Landevel.UI.XpCheckBox
        Me.cboValuation = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.pbxOptions.SuspendLayout()
        Me.GridTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFormat
        '
        Me.pnlFormat.Location = New System.Drawing.Point(5, 25)
        '
        'GridTab
        '
        Me.pnlDateRange = New System.Windows.Forms.Panel
        Me.pnlDateRange.Name = "pnlDateRange"
        Me.GridTab.Controls.Add(Me.pnlDateRange)
        Me.GridTab.Controls.Add(Me.TabControlExt2)
        Me.GridTab.Controls.SetChildIndex(Me.pnlDateRange, 0)
        Me.GridTab.Controls.SetChildIndex(Me.TabControlExt2, 0)
        '
        'rdGrossSales
        '
        Me.rdGrossSales.Location = New System.Drawing.Point(16, 16)
        Me.rdGrossSales.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(322, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 14)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Valuation :"
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(250, 119)
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        '
        '
        '
        Me.TabControlExt2.HeaderControl.BackColor = System.Drawing.Color.White
        Me.TabControlExt2.HeaderControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.HeaderControl.LineColor = System.Drawing.Color.Transparent
        Me.TabControlExt2.HeaderControl.Name = ""
        Me.TabControlExt2.HeaderControl.Position = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.HeaderControl.ShowButtons = False
        Me.TabControlExt2.HeaderControl.ShowDisplayList = False
        Me.TabControlExt2.HeaderControl.Size = New System.Drawing.Size(535, 100)
        Me.TabControlExt2.HeaderControl.TabIndex = 0
        Me.TabControlExt2.Location = New System.Drawing.Point(16, 23)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedIndex = 0
        Me.TabControlExt2.ShowTabCloseButton = True
        Me.TabControlExt2.ShowTabNavigationButtons = False
        Me.TabControlExt2.Size = New System.Drawing.Size(535, 119)
        Me.TabControlExt2.TabIndex = 138
        Me.TabControlExt2.Text = "TabControlExt2"
        Me.TabControlExt2.Theme = Syncfusion.Windows.Forms.Tools.TabRendererOffice2007.NormalColor.Blue
        '
        'TabPageExt1
        '
        Me.TabPageExt1.AutoScroll = True
        Me.TabPageExt1.BorderColor = System.Drawing.Color.Firebrick
        Me.TabPageExt1.Controls.Add(Me.chkShowUnit2)
        Me.TabPageExt1.Controls.Add(Me.chkShowUnit3)
        Me.TabPageExt1.Controls.Add(Me.lblUnits)
        Me.TabPageExt1.Controls.Add(Me.CheckBox1)
        Me.TabPageExt1.Controls.Add(Me.cboUnits)
        Me.TabPageExt1.Controls.Add(Me.cboMyPeriod)
        Me.TabPageExt1.Controls.Add(Me.Label6)
        Me.TabPageExt1.Controls.Add(Me.cboStockItemName)
        Me.TabPageExt1.Controls.Add(Me.lblItemName)
        Me.TabPageExt1.Controls.Add(Me.cboShowGraphByValues)
        Me.TabPageExt1.Controls.Add(Me.cboShowGraph)
        Me.TabPageExt1.Controls.Add(Me.cboAppName)
        Me.TabPageExt1.Controls.Add(Me.chkShowQty)
        Me.TabPageExt1.Controls.Add(Me.lblAppNames)
        Me.TabPageExt1.Controls.Add(Me.lblPeriodicityToUse)
        Me.TabPageExt1.Controls.Add(Me.lblGraph)
        Me.TabPageExt1.Controls.Add(Me.lblShowwithGraph)
        Me.TabPageExt1.Controls.Add(Me.lblShowGraphwithVal)
        Me.TabPageExt1.Controls.Add(Me.pbxOptions)
        Me.TabPageExt1.Location = New System.Drawing.Point(0, 21)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(535, 98)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Bar Format"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'chkShowUnit2
        '
        Me.chkShowUnit2.Checked = True
        Me.chkShowUnit2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowUnit2.Location = New System.Drawing.Point(8, 32)
        Me.chkShowUnit2.Name = "chkShowUnit2"
        Me.chkShowUnit2.Size = New System.Drawing.Size(152, 16)
        Me.chkShowUnit2.TabIndex = 205
        Me.chkShowUnit2.Text = "Show Second Units"
        '
        'chkShowUnit3
        '
        Me.chkShowUnit3.Checked = True
        Me.chkShowUnit3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowUnit3.Location = New System.Drawing.Point(8, 47)
        Me.chkShowUnit3.Name = "chkShowUnit3"
        Me.chkShowUnit3.Size = New System.Drawing.Size(152, 16)
        Me.chkShowUnit3.TabIndex = 204
        Me.chkShowUnit3.Text = "Show Third Units"
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(305, 33)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.TabIndex = 203
        Me.lblUnits.Text = "Units To Use"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CheckBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CheckBox1.DropDownHeight = 150
        Me.CheckBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CheckBox1.DropDownWidth = 121
        Me.CheckBox1.IntegralHeight = False
        Me.CheckBox1.ItemHeight = 13
        Me.CheckBox1.Location = New System.Drawing.Point(400, 50)
        Me.CheckBox1.MaxLength = 32767
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.SelectedIndex = -1
        Me.CheckBox1.SelectedItem = Nothing
        Me.CheckBox1.SelectedText = ""
        Me.CheckBox1.Size = New System.Drawing.Size(104, 21)
        Me.CheckBox1.TabIndex = 186
        Me.CheckBox1.UpperCase = True
        Me.CheckBox1.UseTabForSelectionGrid = False
        '
        'cboUnits
        '
        Me.cboUnits.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboUnits.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboUnits.BackColor = System.Drawing.SystemColors.Window
        Me.cboUnits.DropDownHeight = 150
        Me.cboUnits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnits.DropDownWidth = 121
        Me.cboUnits.IntegralHeight = False
        Me.cboUnits.ItemHeight = 13
        Me.cboUnits.Location = New System.Drawing.Point(376, 30)
        Me.cboUnits.MaxLength = 32767
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.SelectedIndex = -1
        Me.cboUnits.SelectedItem = Nothing
        Me.cboUnits.SelectedText = ""
        Me.cboUnits.Size = New System.Drawing.Size(128, 21)
        Me.cboUnits.Sorted = True
        Me.cboUnits.TabIndex = 202
        Me.cboUnits.UpperCase = True
        Me.cboUnits.UseTabForSelectionGrid = False
        '
        'cboMyPeriod
        '
        Me.cboMyPeriod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboMyPeriod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboMyPeriod.DropDownHeight = 150
        Me.cboMyPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMyPeriod.DropDownWidth = 121
        Me.cboMyPeriod.IntegralHeight = False
        Me.cboMyPeriod.ItemHeight = 13
        Me.cboMyPeriod.Location = New System.Drawing.Point(400, 66)
        Me.cboMyPeriod.MaxLength = 32767
        Me.cboMyPeriod.Name = "cboMyPeriod"
        Me.cboMyPeriod.SelectedIndex = -1
        Me.cboMyPeriod.SelectedItem = Nothing
        Me.cboMyPeriod.SelectedText = ""
        Me.cboMyPeriod.Size = New System.Drawing.Size(104, 21)
        Me.cboMyPeriod.TabIndex = 2
        Me.cboMyPeriod.UpperCase = True
        Me.cboMyPeriod.UseTabForSelectionGrid = False
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(322, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 14)
        Me.Label6.TabIndex = 185
        Me.Label6.Text = "Period Type:"
        '
        'cboStockItemName
        '
        Me.cboStockItemName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboStockItemName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboStockItemName.DropDownHeight = 150
        Me.cboStockItemName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStockItemName.DropDownWidth = 121
        Me.cboStockItemName.IntegralHeight = False
        Me.cboStockItemName.ItemHeight = 13
        Me.cboStockItemName.Location = New System.Drawing.Point(400, 14)
        Me.cboStockItemName.MaxLength = 32767
        Me.cboStockItemName.Name = "cboStockItemName"
        Me.cboStockItemName.SelectedIndex = -1
        Me.cboStockItemName.SelectedItem = Nothing
        Me.cboStockItemName.SelectedText = ""
        Me.cboStockItemName.Size = New System.Drawing.Size(104, 21)
        Me.cboStockItemName.Sorted = True
        Me.cboStockItemName.TabIndex = 182
        Me.cboStockItemName.UpperCase = True
        Me.cboStockItemName.UseTabForSelectionGrid = False
        '
        'lblItemName
        '
        Me.lblItemName.Location = New System.Drawing.Point(299, 19)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(96, 14)
        Me.lblItemName.TabIndex = 181
        Me.lblItemName.Text = "All or Single Item :"
        '
        'cboShowGraphByValues
        '
        Me.cboShowGraphByValues.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboShowGraphByValues.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboShowGraphByValues.DropDownHeight = 100
        Me.cboShowGraphByValues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShowGraphByValues.IntegralHeight = False
        Me.cboShowGraphByValues.ItemHeight = 13
        Me.cboShowGraphByValues.Location = New System.Drawing.Point(400, 46)
        Me.cboShowGraphByValues.MaxLength = 32767
        Me.cboShowGraphByValues.Name = "cboShowGraphByValues"
        Me.cboShowGraphByValues.SelectedIndex = -1
        Me.cboShowGraphByValues.SelectedItem = Nothing
        Me.cboShowGraphByValues.SelectedText = ""
        Me.cboShowGraphByValues.Size = New System.Drawing.Size(104, 21)
        Me.cboShowGraphByValues.TabIndex = 7
        Me.cboShowGraphByValues.UpperCase = True
        Me.cboShowGraphByValues.UseTabForSelectionGrid = False
        '
        'cboShowGraph
        '
        Me.cboShowGraph.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboShowGraph.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboShowGraph.DropDownHeight = 80
        Me.cboShowGraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShowGraph.IntegralHeight = False
        Me.cboShowGraph.ItemHeight = 13
        Me.cboShowGraph.Location = New System.Drawing.Point(400, 30)
        Me.cboShowGraph.MaxLength = 32767
        Me.cboShowGraph.Name = "cboShowGraph"
        Me.cboShowGraph.SelectedIndex = -1
        Me.cboShowGraph.SelectedItem = Nothing
        Me.cboShowGraph.SelectedText = ""
        Me.cboShowGraph.Size = New System.Drawing.Size(104, 21)
        Me.cboShowGraph.TabIndex = 5
        Me.cboShowGraph.UpperCase = True
        Me.cboShowGraph.UseTabForSelectionGrid = False
        '
        'cboAppName
        '
        Me.cboAppName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAppName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAppName.CustomFormatting = True
        Me.cboAppName.DropDownHeight = 80
        Me.cboAppName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAppName.IntegralHeight = False
        Me.cboAppName.ItemHeight = 13
        Me.cboAppName.Location = New System.Drawing.Point(400, 70)
        Me.cboAppName.MaxLength = 32767
        Me.cboAppName.Name = "cboAppName"
        Me.cboAppName.SelectedIndex = -1
        Me.cboAppName.SelectedItem = Nothing
        Me.cboAppName.SelectedText = ""
        Me.cboAppName.Size = New System.Drawing.Size(104, 21)
        Me.cboAppName.TabIndex = 3
        Me.cboAppName.UpperCase = True
        Me.cboAppName.UseTabForSelectionGrid = False
        '
        'chkShowQty
        '
        Me.chkShowQty.Checked = True
        Me.chkShowQty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowQty.Location = New System.Drawing.Point(8, 17)
        Me.chkShowQty.Name = "chkShowQty"
        Me.chkShowQty.Size = New System.Drawing.Size(152, 16)
        Me.chkShowQty.TabIndex = 21
        Me.chkShowQty.Text = "Show Quantity"
        '
        'lblAppNames
        '
        Me.lblAppNames.Location = New System.Drawing.Point(302, 72)
        Me.lblAppNames.Name = "lblAppNames"
        Me.lblAppNames.Size = New System.Drawing.Size(89, 21)
        Me.lblAppNames.TabIndex = 160
        Me.lblAppNames.Text = "Application :"
        '
        'lblPeriodicityToUse
        '
        Me.lblPeriodicityToUse.Location = New System.Drawing.Point(332, 33)
        Me.lblPeriodicityToUse.Name = "lblPeriodicityToUse"
        Me.lblPeriodicityToUse.Size = New System.Drawing.Size(61, 14)
        Me.lblPeriodicityToUse.TabIndex = 0
        Me.lblPeriodicityToUse.Text = "Periodicity:"
        '
        'lblGraph
        '
        Me.lblGraph.Location = New System.Drawing.Point(304, 34)
        Me.lblGraph.Name = "lblGraph"
        Me.lblGraph.Size = New System.Drawing.Size(86, 13)
        Me.lblGraph.TabIndex = 1
        Me.lblGraph.Text = "Type of graph :"
        '
        'lblShowwithGraph
        '
        Me.lblShowwithGraph.Location = New System.Drawing.Point(300, 51)
        Me.lblShowwithGraph.Name = "lblShowwithGraph"
        Me.lblShowwithGraph.Size = New System.Drawing.Size(90, 14)
        Me.lblShowwithGraph.TabIndex = 2
        Me.lblShowwithGraph.Text = "Show with graph:"
        '
        'lblShowGraphwithVal
        '
        Me.lblShowGraphwithVal.Location = New System.Drawing.Point(315, 50)
        Me.lblShowGraphwithVal.Name = "lblShowGraphwithVal"
        Me.lblShowGraphwithVal.Size = New System.Drawing.Size(75, 40)
        Me.lblShowGraphwithVal.TabIndex = 3
        Me.lblShowGraphwithVal.Text = "Show bar graph with :"
        '
        'pbxOptions
        '
        Me.pbxOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbxOptions.Controls.Add(Me.chkShowVal)
        Me.pbxOptions.Controls.Add(Me.chkGoodIn)
        Me.pbxOptions.Controls.Add(Me.chkGoodOut)
        Me.pbxOptions.Controls.Add(Me.chkClosBal)
        Me.pbxOptions.Controls.Add(Me.chkConsGrossProfit)
        Me.pbxOptions.Controls.Add(Me.chkAltUnits)
        Me.pbxOptions.Controls.Add(Me.chkCompUnits)
        Me.pbxOptions.Controls.Add(Me.chkAvgDet)
        Me.pbxOptions.ForeColor = System.Drawing.Color.White
        Me.pbxOptions.Location = New System.Drawing.Point(504, -37)
        Me.pbxOptions.Name = "pbxOptions"
        Me.pbxOptions.Size = New System.Drawing.Size(32, 32)
        Me.pbxOptions.TabIndex = 166
        Me.pbxOptions.Visible = False
        '
        'chkShowVal
        '
        Me.chkShowVal.Checked = True
        Me.chkShowVal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowVal.Location = New System.Drawing.Point(7, 47)
        Me.chkShowVal.Name = "chkShowVal"
        Me.chkShowVal.Size = New System.Drawing.Size(152, 16)
        Me.chkShowVal.TabIndex = 27
        Me.chkShowVal.Text = "Show Values"
        '
        'chkGoodIn
        '
        Me.chkGoodIn.Location = New System.Drawing.Point(183, 17)
        Me.chkGoodIn.Name = "chkGoodIn"
        Me.chkGoodIn.Size = New System.Drawing.Size(147, 16)
        Me.chkGoodIn.TabIndex = 23
        Me.chkGoodIn.Text = "Show Good In"
        '
        'chkGoodOut
        '
        Me.chkGoodOut.Location = New System.Drawing.Point(183, 32)
        Me.chkGoodOut.Name = "chkGoodOut"
        Me.chkGoodOut.Size = New System.Drawing.Size(147, 16)
        Me.chkGoodOut.TabIndex = 24
        Me.chkGoodOut.Text = "Show Good Out"
        '
        'chkClosBal
        '
        Me.chkClosBal.Checked = True
        Me.chkClosBal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClosBal.Location = New System.Drawing.Point(183, 47)
        Me.chkClosBal.Name = "chkClosBal"
        Me.chkClosBal.Size = New System.Drawing.Size(147, 16)
        Me.chkClosBal.TabIndex = 25
        Me.chkClosBal.Text = "Show Closing Balance"
        '
        'chkConsGrossProfit
        '
        Me.chkConsGrossProfit.Enabled = False
        Me.chkConsGrossProfit.Location = New System.Drawing.Point(183, 62)
        Me.chkConsGrossProfit.Name = "chkConsGrossProfit"
        Me.chkConsGrossProfit.Size = New System.Drawing.Size(147, 16)
        Me.chkConsGrossProfit.TabIndex = 26
        Me.chkConsGrossProfit.Text = "Show Consumed Gross Profit"
        '
        'chkAltUnits
        '
        Me.chkAltUnits.Location = New System.Drawing.Point(372, 22)
        Me.chkAltUnits.Name = "chkAltUnits"
        Me.chkAltUnits.Size = New System.Drawing.Size(144, 16)
        Me.chkAltUnits.TabIndex = 28
        Me.chkAltUnits.Text = "Show Units"
        '
        'chkCompUnits
        '
        Me.chkCompUnits.Location = New System.Drawing.Point(372, 37)
        Me.chkCompUnits.Name = "chkCompUnits"
        Me.chkCompUnits.Size = New System.Drawing.Size(144, 16)
        Me.chkCompUnits.TabIndex = 29
        Me.chkCompUnits.Text = "Show Composite Units"
        '
        'chkAvgDet
        '
        Me.chkAvgDet.Location = New System.Drawing.Point(372, 52)
        Me.chkAvgDet.Name = "chkAvgDet"
        Me.chkAvgDet.Size = New System.Drawing.Size(144, 16)
        Me.chkAvgDet.TabIndex = 30
        Me.chkAvgDet.Text = "Show Average Details"
        '
        'lblBatchName
        '
        Me.lblBatchName.Location = New System.Drawing.Point(356, 88)
        Me.lblBatchName.Name = "lblBatchName"
        Me.lblBatchName.Size = New System.Drawing.Size(33, 14)
        Me.lblBatchName.TabIndex = 208
        Me.lblBatchName.Text = "Batch:"
        '
        'cboBatch
        '
        Me.cboBatch.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboBatch.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboBatch.DropDownHeight = 100
        Me.cboBatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBatch.IntegralHeight = False
        Me.cboBatch.ItemHeight = 13
        Me.cboBatch.Location = New System.Drawing.Point(400, 86)
        Me.cboBatch.MaxLength = 32767
        Me.cboBatch.Name = "cboBatch"
        Me.cboBatch.SelectedIndex = -1
        Me.cboBatch.SelectedItem = Nothing
        Me.cboBatch.SelectedText = ""
        Me.cboBatch.Size = New System.Drawing.Size(104, 21)
        Me.cboBatch.TabIndex = 207
        Me.cboBatch.UpperCase = True
        Me.cboBatch.UseTabForSelectionGrid = False
        '
        'chkHighLow
        '
        Me.chkHighLow.Checked = True
        Me.chkHighLow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHighLow.Location = New System.Drawing.Point(8, 73)
        Me.chkHighLow.Name = "chkHighLow"
        Me.chkHighLow.Size = New System.Drawing.Size(152, 16)
        Me.chkHighLow.TabIndex = 209
        Me.chkHighLow.Text = "Show High and Low "
        '
        'cboValuation
        '
        Me.cboValuation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboValuation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboValuation.CustomFormatting = True
        Me.cboValuation.DropDownHeight = 80
        Me.cboValuation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboValuation.IntegralHeight = False
        Me.cboValuation.ItemHeight = 13
        Me.cboValuation.Location = New System.Drawing.Point(400, 48)
        Me.cboValuation.MaxLength = 32767
        Me.cboValuation.Name = "cboValuation"
        Me.cboValuation.SelectedIndex = -1
        Me.cboValuation.SelectedItem = Nothing
        Me.cboValuation.SelectedText = ""
        Me.cboValuation.Size = New System.Drawing.Size(104, 21)
        Me.cboValuation.TabIndex = 212
        Me.cboValuation.UpperCase = True
        Me.cboValuation.UseTabForSelectionGrid = False
        '
        'DlgCRStockItemMonthlySummary
        '
        Me.CausesValidation = False
        Me.Name = "DlgCRStockItemMonthlySummary"
        Me.GridTab.ResumeLayout(False)
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.pbxOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents CheckBox1 As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboMyPeriod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents cboStockItemName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents lblItemName As System.Windows.Forms.Label
    Public WithEvents cboShowGraphByValues As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboShowGraph As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents chkShowQty As Landevel.UI.XpCheckBox
    Public WithEvents lblAppNames As System.Windows.Forms.Label
    Public WithEvents lblPeriodicityToUse As System.Windows.Forms.Label
    Public WithEvents lblGraph As System.Windows.Forms.Label
    Public WithEvents lblShowwithGraph As System.Windows.Forms.Label
    Public WithEvents lblShowGraphwithVal As System.Windows.Forms.Label
    Public WithEvents pbxOptions As System.Windows.Forms.Panel
    Private WithEvents chkShowVal As Landevel.UI.XpCheckBox
    Private WithEvents chkGoodIn As Landevel.UI.XpCheckBox
    Private WithEvents chkGoodOut As Landevel.UI.XpCheckBox
    Private WithEvents chkClosBal As Landevel.UI.XpCheckBox
    Private WithEvents chkConsGrossProfit As Landevel.UI.XpCheckBox
    Private WithEvents chkAltUnits As Landevel.UI.XpCheckBox
    Private WithEvents chkCompUnits As Landevel.UI.XpCheckBox
    Private WithEvents chkAvgDet As Landevel.UI.XpCheckBox
    Private WithEvents chkHighLow As Landevel.UI.XpCheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents cboUnits As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblUnits As System.Windows.Forms.Label
    Private WithEvents chkShowUnit2 As Landevel.UI.XpCheckBox
    Private WithEvents chkShowUnit3 As Landevel.UI.XpCheckBox
    Public WithEvents cboBatch As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents lblBatchName As System.Windows.Forms.Label
    Friend WithEvents cboValuation As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboSBU As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboBusinessUnit As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboRegions As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboBatchViewMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents radFinancial As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents rdGrossSales As System.Windows.Forms.RadioButton
    Friend WithEvents pnlFormat As System.Windows.Forms.Panel
    Friend WithEvents pnlDateRange As System.Windows.Forms.Panel
End Class
