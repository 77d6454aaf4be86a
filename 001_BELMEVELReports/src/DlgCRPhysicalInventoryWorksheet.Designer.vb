Option Strict Off

Imports BELMEVEL.UI.Controls

Partial Public Class DlgCRPhysicalInventoryWorksheet

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
	Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
	Public WithEvents pbxOptions As System.Windows.Forms.Panel
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cboShowGraphByValues As AutoCompleteCombo
	Public WithEvents cboShowGraph As AutoCompleteCombo
	Public WithEvents cboAppName As AutoCompleteCombo
	Public WithEvents chkAvgDet As Landevel.UI.XpCheckBox
	Public WithEvents chkHighLow As Landevel.UI.XpCheckBox
	Public WithEvents lblItemName As System.Windows.Forms.Label
	Public WithEvents lblScaleFactor As System.Windows.Forms.Label
	Public WithEvents lblAppNames As System.Windows.Forms.Label
	Public WithEvents lblPeriodicityToUse As System.Windows.Forms.Label
	Public WithEvents lblGraph As System.Windows.Forms.Label
	Public WithEvents lblShowwithGraph As System.Windows.Forms.Label
	Public WithEvents lblShowGraphwithVal As System.Windows.Forms.Label
	Friend WithEvents TabControlExt3 As Syncfusion.Windows.Forms.Tools.TabControlAdv
	Friend WithEvents TabPageExt2 As Syncfusion.Windows.Forms.Tools.TabPageAdv
	Public WithEvents cboGroup As AutoCompleteCombo
	Public WithEvents lblConfiguration As System.Windows.Forms.Label
	Public WithEvents cboAppStkItemName As AutoCompleteCombo
	Private WithEvents chkExpandAllLevels As Landevel.UI.XpCheckBox
	Private WithEvents lblAppearanceofStockItemNames As System.Windows.Forms.Label
	Private WithEvents XpCheckBox1 As Landevel.UI.XpCheckBox
	Private WithEvents chkShowQty As Landevel.UI.XpCheckBox
	Private WithEvents chkAllItems As Landevel.UI.XpCheckBox
	Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
	Private WithEvents lblGroup As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
		Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
		Me.pbxOptions = New System.Windows.Forms.Panel
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cboShowGraphByValues = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.cboShowGraph = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.cboAppName = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.chkAvgDet = New Landevel.UI.XpCheckBox
		Me.chkHighLow = New Landevel.UI.XpCheckBox
		Me.lblItemName = New System.Windows.Forms.Label
		Me.lblScaleFactor = New System.Windows.Forms.Label
		Me.lblAppNames = New System.Windows.Forms.Label
		Me.lblPeriodicityToUse = New System.Windows.Forms.Label
		Me.lblGraph = New System.Windows.Forms.Label
		Me.lblShowwithGraph = New System.Windows.Forms.Label
		Me.lblShowGraphwithVal = New System.Windows.Forms.Label
		Me.TabControlExt3 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
		Me.TabPageExt2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
		Me.cboGroup = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.lblConfiguration = New System.Windows.Forms.Label
		Me.cboAppStkItemName = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.chkExpandAllLevels = New Landevel.UI.XpCheckBox
		Me.lblAppearanceofStockItemNames = New System.Windows.Forms.Label
		Me.XpCheckBox1 = New Landevel.UI.XpCheckBox
		Me.chkShowQty = New Landevel.UI.XpCheckBox
		Me.chkAllItems = New Landevel.UI.XpCheckBox
		Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
		Me.lblGroup = New System.Windows.Forms.Label
		Me.pbxMiddle.SuspendLayout()
		CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControlExt2.SuspendLayout()
		Me.TabPageExt1.SuspendLayout()
		Me.pbxOptions.SuspendLayout()
		CType(Me.TabControlExt3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControlExt3.SuspendLayout()
		Me.TabPageExt2.SuspendLayout()
		Me.FlowLayoutPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'pbxMiddle
		'
		Me.pbxMiddle.Controls.Add(Me.TabControlExt3)
		Me.pbxMiddle.Size = New System.Drawing.Size(480, 314)
		'
		'TabControlExt2
		'
		Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
		Me.TabControlExt2.Location = New System.Drawing.Point(216, 2)
		Me.TabControlExt2.Name = "TabControlExt2"
		Me.TabControlExt2.Size = New System.Drawing.Size(172, 18)
		Me.TabControlExt2.TabBackButtonState = Syncfusion.Windows.Forms.Tools.TabBackButtonState.Hidden
		Me.TabControlExt2.TabForwardButtonState = Syncfusion.Windows.Forms.Tools.TabForwardButtonState.Hidden
		Me.TabControlExt2.Visible = False
		'
		'TabPageExt1
		'
		Me.TabPageExt1.Controls.Add(Me.pbxOptions)
		Me.TabPageExt1.Location = New System.Drawing.Point(1, 21)
		Me.TabPageExt1.ImageIndex = -1
		Me.TabPageExt1.Name = "TabPageExt1"
		Me.TabPageExt1.Size = New System.Drawing.Size(170, 0)
		Me.TabPageExt1.TabIndex = 0
		Me.TabPageExt1.Text = ""
		Me.TabPageExt1.ThemesEnabled = False
		'
		'pbxOptions
		'
		Me.pbxOptions.Controls.Add(Me.cboShowGraphByValues)
		Me.pbxOptions.Controls.Add(Me.cboShowGraph)
		Me.pbxOptions.Controls.Add(Me.cboAppName)
		Me.pbxOptions.Controls.Add(Me.chkAvgDet)
		Me.pbxOptions.Controls.Add(Me.chkHighLow)
		Me.pbxOptions.Controls.Add(Me.lblItemName)
		Me.pbxOptions.Controls.Add(Me.lblScaleFactor)
		Me.pbxOptions.Controls.Add(Me.lblAppNames)
		Me.pbxOptions.Controls.Add(Me.lblPeriodicityToUse)
		Me.pbxOptions.Controls.Add(Me.lblGraph)
		Me.pbxOptions.Controls.Add(Me.lblShowwithGraph)
		Me.pbxOptions.Controls.Add(Me.lblShowGraphwithVal)
		Me.pbxOptions.Location = New System.Drawing.Point(0, 3)
		Me.pbxOptions.Name = "pbxOptions"
		Me.pbxOptions.Size = New System.Drawing.Size(160, 80)
		Me.pbxOptions.TabIndex = 21
		'
		'cmdOK
		'
		Me.cmdOK.Location = New System.Drawing.Point(398, 323)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(68, 23)
		Me.cmdOK.TabIndex = 2
		Me.cmdOK.Text = "&OK"
		'
		'cmdCancel
		'
		Me.cmdCancel.CausesValidation = False
		Me.cmdCancel.Location = New System.Drawing.Point(327, 323)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.Size = New System.Drawing.Size(66, 23)
		Me.cmdCancel.TabIndex = 1
		Me.cmdCancel.Text = "Cancel"
		'
		'cboShowGraphByValues
		'
		Me.cboShowGraphByValues.AddItemSeparator = "|"
		Me.cboShowGraphByValues.AutoComplete = True
		Me.cboShowGraphByValues.AutoDropdown = True
		Me.cboShowGraphByValues.CaseSensitive = True
		Me.cboShowGraphByValues.ColumnWidthDefault = 120
		Me.cboShowGraphByValues.ColumnWidths = Nothing
		Me.cboShowGraphByValues.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboShowGraphByValues.ForeColor = System.Drawing.Color.DimGray
		Me.cboShowGraphByValues.GridLineColor = System.Drawing.Color.LightGray
		Me.cboShowGraphByValues.GridLineHorizontal = True
		Me.cboShowGraphByValues.GridLineVertical = True
		Me.cboShowGraphByValues.Location = New System.Drawing.Point(336, 48)
		Me.cboShowGraphByValues.ItemHeight = 14
		Me.cboShowGraphByValues.MaxDropDownItems = CType(5, Short)
		Me.cboShowGraphByValues.Name = "cboShowGraphByValues"
		Me.cboShowGraphByValues.Size = New System.Drawing.Size(120, 20)
		Me.cboShowGraphByValues.TabIndex = 13
		Me.cboShowGraphByValues.TextColor = System.Drawing.Color.Empty
		'
		'cboShowGraph
		'
		Me.cboShowGraph.AddItemSeparator = "|"
		Me.cboShowGraph.AutoComplete = True
		Me.cboShowGraph.AutoDropdown = True
		Me.cboShowGraph.CaseSensitive = True
		Me.cboShowGraph.ColumnWidthDefault = 120
		Me.cboShowGraph.ColumnWidths = Nothing
		Me.cboShowGraph.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboShowGraph.ForeColor = System.Drawing.Color.DimGray
		Me.cboShowGraph.GridLineColor = System.Drawing.Color.LightGray
		Me.cboShowGraph.GridLineHorizontal = True
		Me.cboShowGraph.GridLineVertical = True
		Me.cboShowGraph.ItemHeight = 14
		Me.cboShowGraph.Location = New System.Drawing.Point(336, 28)
		Me.cboShowGraph.MaxDropDownItems = CType(5, Short)
		Me.cboShowGraph.Name = "cboShowGraph"
		Me.cboShowGraph.Size = New System.Drawing.Size(120, 20)
		Me.cboShowGraph.TabIndex = 14
		Me.cboShowGraph.TextColor = System.Drawing.Color.Empty
		'
		'cboAppName
		'
		Me.cboAppName.AddItemSeparator = Global.Microsoft.VisualBasic.Chr(0)
		Me.cboAppName.AutoComplete = True
		Me.cboAppName.AutoDropdown = True
		Me.cboAppName.BackColorEven = System.Drawing.Color.Empty
		Me.cboAppName.BackColorOdd = System.Drawing.Color.Empty
		Me.cboAppName.CaseSensitive = True
		Me.cboAppName.ColumnWidthDefault = 120
		Me.cboAppName.Location = New System.Drawing.Point(336, 7)
		Me.cboAppName.MaxDropDownItems = CType(5, Short)
		Me.cboAppName.Name = "cboAppName"
		Me.cboAppName.Size = New System.Drawing.Size(120, 21)
		Me.cboAppName.TabIndex = 15
		Me.cboAppName.TextColor = System.Drawing.Color.Empty
		'
		'chkAvgDet
		'
		Me.chkAvgDet.Location = New System.Drawing.Point(328, 72)
		Me.chkAvgDet.Name = "chkAvgDet"
		Me.chkAvgDet.TabIndex = 3
		Me.chkAvgDet.Text = "Average Details"
		'
		'chkHighLow
		'
		Me.chkHighLow.Location = New System.Drawing.Point(328, 111)
		Me.chkHighLow.Name = "chkHighLow"
		Me.chkHighLow.TabIndex = 5
		Me.chkHighLow.Text = "Select Periods"
		'
		'lblItemName
		'
		Me.lblItemName.BackColor = System.Drawing.Color.Transparent
		Me.lblItemName.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblItemName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblItemName.Location = New System.Drawing.Point(16, 8)
		Me.lblItemName.Name = "lblItemName"
		Me.lblItemName.Size = New System.Drawing.Size(312, 19)
		Me.lblItemName.TabIndex = 6
		Me.lblItemName.Text = "&Stock Items (or Applications) To Use:"
		'
		'lblScaleFactor
		'
		Me.lblScaleFactor.BackColor = System.Drawing.Color.Transparent
		Me.lblScaleFactor.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblScaleFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblScaleFactor.Location = New System.Drawing.Point(16, 32)
		Me.lblScaleFactor.Name = "lblScaleFactor"
		Me.lblScaleFactor.Size = New System.Drawing.Size(312, 27)
		Me.lblScaleFactor.TabIndex = 7
		Me.lblScaleFactor.Text = "&Item  Names Shown in Report"
		'
		'lblAppNames
		'
		Me.lblAppNames.BackColor = System.Drawing.Color.Transparent
		Me.lblAppNames.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAppNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblAppNames.Location = New System.Drawing.Point(16, 112)
		Me.lblAppNames.Name = "lblAppNames"
		Me.lblAppNames.Size = New System.Drawing.Size(312, 17)
		Me.lblAppNames.TabIndex = 8
		Me.lblAppNames.Text = "You can select one or multiple items."
		'
		'lblPeriodicityToUse
		'
		Me.lblPeriodicityToUse.BackColor = System.Drawing.Color.Transparent
		Me.lblPeriodicityToUse.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPeriodicityToUse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblPeriodicityToUse.Location = New System.Drawing.Point(16, 56)
		Me.lblPeriodicityToUse.Name = "lblPeriodicityToUse"
		Me.lblPeriodicityToUse.Size = New System.Drawing.Size(296, 19)
		Me.lblPeriodicityToUse.TabIndex = 9
		Me.lblPeriodicityToUse.Text = "&Periodicity To Use:"
		'
		'lblGraph
		'
		Me.lblGraph.BackColor = System.Drawing.Color.Transparent
		Me.lblGraph.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblGraph.Location = New System.Drawing.Point(384, 8)
		Me.lblGraph.Name = "lblGraph"
		Me.lblGraph.Size = New System.Drawing.Size(64, 19)
		Me.lblGraph.TabIndex = 10
		Me.lblGraph.Text = "Graph"
		Me.lblGraph.Visible = False
		'
		'lblShowwithGraph
		'
		Me.lblShowwithGraph.BackColor = System.Drawing.Color.Transparent
		Me.lblShowwithGraph.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblShowwithGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblShowwithGraph.Location = New System.Drawing.Point(328, 32)
		Me.lblShowwithGraph.Name = "lblShowwithGraph"
		Me.lblShowwithGraph.Size = New System.Drawing.Size(0, 19)
		Me.lblShowwithGraph.TabIndex = 11
		Me.lblShowwithGraph.Text = "Show with Graph"
		Me.lblShowwithGraph.Visible = False
		'
		'lblShowGraphwithVal
		'
		Me.lblShowGraphwithVal.BackColor = System.Drawing.Color.Transparent
		Me.lblShowGraphwithVal.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblShowGraphwithVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblShowGraphwithVal.Location = New System.Drawing.Point(328, 52)
		Me.lblShowGraphwithVal.Name = "lblShowGraphwithVal"
		Me.lblShowGraphwithVal.Size = New System.Drawing.Size(0, 19)
		Me.lblShowGraphwithVal.TabIndex = 12
		Me.lblShowGraphwithVal.Text = "Show Graph with:"
		Me.lblShowGraphwithVal.Visible = False
		'
		'TabControlExt3
		'
		Me.TabControlExt3.Controls.Add(Me.TabPageExt2)
		Me.TabControlExt3.Location = New System.Drawing.Point(64, -7)
		Me.TabControlExt3.Name = "TabControlExt3"
		Me.TabControlExt3.Size = New System.Drawing.Size(0, 18)
		Me.TabControlExt3.TabBackButtonState = Syncfusion.Windows.Forms.Tools.TabBackButtonState.Hidden
		Me.TabControlExt3.TabForwardButtonState = Syncfusion.Windows.Forms.Tools.TabForwardButtonState.Hidden
		Me.TabControlExt3.Visible = False
		'
		'TabPageExt2
		'
		Me.TabPageExt2.Controls.Add(Me.chkExpandAllLevels)
		Me.TabPageExt2.Controls.Add(Me.FlowLayoutPanel1)
		Me.TabPageExt2.Location = New System.Drawing.Point(1, 21)
		Me.TabPageExt2.Margin = New System.Windows.Forms.Padding(5)
		Me.TabPageExt2.Name = "TabPageExt2"
		Me.TabPageExt2.Padding = New System.Windows.Forms.Padding(4)
		Me.TabPageExt2.Size = New System.Drawing.Size(-2, -18)
		Me.TabPageExt2.TabIndex = 0
		Me.TabPageExt2.Text = ""
		'
		'cboGroup
		'
		Me.cboGroup.AddItemSeparator = "|"
		Me.cboGroup.AutoComplete = True
		Me.cboGroup.AutoDropdown = True
		Me.cboGroup.BackColorEven = System.Drawing.Color.White
		Me.cboGroup.BackColorOdd = System.Drawing.Color.White
		Me.cboGroup.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboGroup.ItemHeight = 14
		Me.cboGroup.Location = New System.Drawing.Point(2, 19)
		Me.cboGroup.Name = "cboGroup"
		Me.cboGroup.Size = New System.Drawing.Size(128, 22)
		Me.cboGroup.TabIndex = 3
		Me.cboGroup.TextColor = System.Drawing.Color.Empty
		'
		'lblConfiguration
		'
		Me.lblConfiguration.BackColor = System.Drawing.Color.Transparent
		Me.lblConfiguration.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblConfiguration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblConfiguration.Location = New System.Drawing.Point(8, 72)
		Me.lblConfiguration.Name = "lblConfiguration"
		Me.lblConfiguration.Size = New System.Drawing.Size(360, 16)
		Me.lblConfiguration.TabIndex = 4
		Me.lblConfiguration.Text = "Appearance of Stock Item Names:"
		'
		'cboAppStkItemName
		'
		Me.cboAppStkItemName.AddItemSeparator = "|"
		Me.cboAppStkItemName.AutoComplete = True
		Me.cboAppStkItemName.AutoDropdown = True
		Me.cboAppStkItemName.BackColorEven = System.Drawing.Color.White
		Me.cboAppStkItemName.BackColorOdd = System.Drawing.Color.White
		Me.cboAppStkItemName.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboAppStkItemName.DisplayMember = "NAME"
		Me.cboAppStkItemName.ItemHeight = 14
		Me.cboAppStkItemName.Location = New System.Drawing.Point(4, 93)
		Me.cboAppStkItemName.Name = "cboAppStkItemName"
		Me.cboAppStkItemName.Size = New System.Drawing.Size(128, 22)
		Me.cboAppStkItemName.TabIndex = 5
		Me.cboAppStkItemName.TextColor = System.Drawing.Color.Empty
		Me.cboAppStkItemName.ValueMember = "APP_ID"
		'
		'chkExpandAllLevels
		'
		Me.chkExpandAllLevels.Location = New System.Drawing.Point(2, 195)
		Me.chkExpandAllLevels.Name = "chkExpandAllLevels"
		Me.chkExpandAllLevels.Size = New System.Drawing.Size(200, 16)
		Me.chkExpandAllLevels.TabIndex = 20
		Me.chkExpandAllLevels.TabStop = False
		Me.chkExpandAllLevels.Text = "Expand All Levels"
		'
		'lblAppearanceofStockItemNames
		'
		Me.lblAppearanceofStockItemNames.BackColor = System.Drawing.Color.Transparent
		Me.lblAppearanceofStockItemNames.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblAppearanceofStockItemNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
		Me.lblAppearanceofStockItemNames.Location = New System.Drawing.Point(8, 119)
		Me.lblAppearanceofStockItemNames.Name = "lblAppearanceofStockItemNames"
		Me.lblAppearanceofStockItemNames.Size = New System.Drawing.Size(352, 16)
		Me.lblAppearanceofStockItemNames.TabIndex = 12
		Me.lblAppearanceofStockItemNames.Text = "Choose Level(s) For Display:"
		'
		'XpCheckBox1
		'
		Me.XpCheckBox1.Location = New System.Drawing.Point(0, 0)
		Me.XpCheckBox1.Name = "XpCheckBox1"
		Me.XpCheckBox1.TabIndex = 16
		Me.XpCheckBox1.Text = "Level"
		'
		'chkShowQty
		'
		Me.chkShowQty.Location = New System.Drawing.Point(0, 0)
		Me.chkShowQty.Name = "chkShowQty"
		Me.chkShowQty.TabIndex = 17
		Me.chkShowQty.Text = "Quantity Details"
		'
		'chkAllItems
		'
		Me.chkAllItems.Location = New System.Drawing.Point(195, 195)
		Me.chkAllItems.Name = "chkAllItems"
		Me.chkAllItems.Size = New System.Drawing.Size(174, 16)
		Me.chkAllItems.TabIndex = 35
		Me.chkAllItems.TabStop = False
		Me.chkAllItems.Text = "Include All Stock Items"
		'
		'FlowLayoutPanel1
		'
		Me.FlowLayoutPanel1.Controls.Add(Me.lblGroup)
		Me.FlowLayoutPanel1.Controls.Add(Me.cboGroup)
		Me.FlowLayoutPanel1.Location = New System.Drawing.Point(216, 132)
		Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
		Me.FlowLayoutPanel1.Size = New System.Drawing.Size(136, 52)
		Me.FlowLayoutPanel1.TabIndex = 37
		'
		'lblGroup
		'
		Me.lblGroup.Location = New System.Drawing.Point(3, 0)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(100, 16)
		Me.lblGroup.TabIndex = 38
		Me.lblGroup.Text = "&Group:"
		'
		'DlgCRPhysicalInventoryWorksheet
		'
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(480, 393)
		Me.Name = "DlgCRPhysicalInventoryWorksheet"
		Me.pbxMiddle.ResumeLayout(False)
		CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControlExt2.ResumeLayout(False)
		Me.TabPageExt1.ResumeLayout(False)
		Me.pbxOptions.ResumeLayout(False)
		CType(Me.TabControlExt3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControlExt3.ResumeLayout(False)
		Me.TabPageExt2.ResumeLayout(False)
		Me.FlowLayoutPanel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
