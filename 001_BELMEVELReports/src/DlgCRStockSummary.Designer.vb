<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRStockSummary
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents pbxOptions As System.Windows.Forms.Panel
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cboShowGraphByValues As UI.Controls.AutoCompleteCombo
    Public WithEvents cboShowGraph As UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As UI.Controls.AutoCompleteCombo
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
    Public WithEvents cboGroup As UI.Controls.AutoCompleteCombo
    Public WithEvents lblConfiguration As System.Windows.Forms.Label
    Public WithEvents cboAutoRepeatColumns As UI.Controls.AutoCompleteCombo
    Public WithEvents lblRepeatUsing As System.Windows.Forms.Label
    Public WithEvents cboAppStkItemName As UI.Controls.AutoCompleteCombo
    Private WithEvents chkExpandAllLevels As Landevel.UI.XpCheckBox
    Private WithEvents lblAppearanceofStockItemNames As System.Windows.Forms.Label
    Private WithEvents chkShowOpeningBalance As Landevel.UI.XpCheckBox
    Private WithEvents chkShowClosingBalance As Landevel.UI.XpCheckBox
    Private WithEvents chkShowGoodOutwards As Landevel.UI.XpCheckBox
    Private WithEvents chkShowGoodInwards As Landevel.UI.XpCheckBox
    Private WithEvents chkShowValues As Landevel.UI.XpCheckBox
    Private WithEvents chkShowRates As Landevel.UI.XpCheckBox
    Private WithEvents XpCheckBox1 As Landevel.UI.XpCheckBox
    Private WithEvents chkShowQty As Landevel.UI.XpCheckBox
    Private WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents chkConsumption As Landevel.UI.XpCheckBox
    Friend WithEvents chkAltUnits As Landevel.UI.XpCheckBox
    Friend WithEvents chkTailUnits As Landevel.UI.XpCheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPageAdv1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Private WithEvents cboUnits As UI.Controls.AutoCompleteCombo
    Private WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents cboValuation As UI.Controls.AutoCompleteCombo
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pbxOptions = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.TabControlExt3 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.cboShowGraphByValues = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboShowGraph = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboAppName = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkAvgDet = New Landevel.UI.XpCheckBox()
        Me.chkHighLow = New Landevel.UI.XpCheckBox()
        Me.lblItemName = New System.Windows.Forms.Label()
        Me.lblScaleFactor = New System.Windows.Forms.Label()
        Me.lblAppNames = New System.Windows.Forms.Label()
        Me.lblPeriodicityToUse = New System.Windows.Forms.Label()
        Me.lblGraph = New System.Windows.Forms.Label()
        Me.lblShowwithGraph = New System.Windows.Forms.Label()
        Me.lblShowGraphwithVal = New System.Windows.Forms.Label()
        Me.TabPageExt2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.cboGroup = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblConfiguration = New System.Windows.Forms.Label()
        Me.cboAutoRepeatColumns = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblRepeatUsing = New System.Windows.Forms.Label()
        Me.cboAppStkItemName = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkExpandAllLevels = New Landevel.UI.XpCheckBox()
        Me.lblAppearanceofStockItemNames = New System.Windows.Forms.Label()
        Me.chkShowOpeningBalance = New Landevel.UI.XpCheckBox()
        Me.chkShowClosingBalance = New Landevel.UI.XpCheckBox()
        Me.chkShowGoodOutwards = New Landevel.UI.XpCheckBox()
        Me.chkShowGoodInwards = New Landevel.UI.XpCheckBox()
        Me.chkShowValues = New Landevel.UI.XpCheckBox()
        Me.chkShowRates = New Landevel.UI.XpCheckBox()
        Me.XpCheckBox1 = New Landevel.UI.XpCheckBox()
        Me.chkShowQty = New Landevel.UI.XpCheckBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.chkConsumption = New Landevel.UI.XpCheckBox()
        Me.chkAltUnits = New Landevel.UI.XpCheckBox()
        Me.chkTailUnits = New Landevel.UI.XpCheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPageAdv1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboUnits = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lblUnits = New System.Windows.Forms.Label()
        Me.cboValuation = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.pbxOptions.SuspendLayout()
        Me.TabControlExt3.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.TabPageExt2.SuspendLayout()
        Me.TabPageAdv1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbxOptions
        '
        Me.pbxOptions.BackColor = System.Drawing.SystemColors.Control
        Me.pbxOptions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pbxOptions.Controls.Add(Me.cmdCancel)
        Me.pbxOptions.Controls.Add(Me.cmdOK)
        Me.pbxOptions.Controls.Add(Me.TabControlExt3)
        Me.pbxOptions.Location = New System.Drawing.Point(0, 0)
        Me.pbxOptions.Name = "pbxOptions"
        Me.pbxOptions.Size = New System.Drawing.Size(536, 291)
        Me.pbxOptions.TabIndex = 99
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(453, 261)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 24)
        Me.cmdCancel.TabIndex = 426
        Me.cmdCancel.Text = "&Cancel"
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(366, 261)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 24)
        Me.cmdOK.TabIndex = 425
        Me.cmdOK.Text = "&OK"
        '
        'TabControlExt3
        '
        Me.TabControlExt3.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt3.Controls.Add(Me.TabPageExt2)
        Me.TabControlExt3.Controls.Add(Me.TabPageAdv1)
        Me.TabControlExt3.Location = New System.Drawing.Point(4, 9)
        Me.TabControlExt3.Name = "TabControlExt3"
        Me.TabControlExt3.Size = New System.Drawing.Size(529, 246)
        Me.TabControlExt3.TabIndex = 0
        Me.TabControlExt3.TabLayoutType = Syncfusion.Windows.Forms.Tools.TabLayoutType.FixedWithNavigationBox
        Me.TabControlExt3.TabPairs.Clear()
        Me.TabControlExt3.ThemeName = "Metro"
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.TabPageExt1.Controls.Add(Me.cboShowGraphByValues)
        Me.TabPageExt1.Controls.Add(Me.cboShowGraph)
        Me.TabPageExt1.Controls.Add(Me.cboAppName)
        Me.TabPageExt1.Controls.Add(Me.chkAvgDet)
        Me.TabPageExt1.Controls.Add(Me.chkHighLow)
        Me.TabPageExt1.Controls.Add(Me.lblItemName)
        Me.TabPageExt1.Controls.Add(Me.lblScaleFactor)
        Me.TabPageExt1.Controls.Add(Me.lblAppNames)
        Me.TabPageExt1.Controls.Add(Me.lblPeriodicityToUse)
        Me.TabPageExt1.Controls.Add(Me.lblGraph)
        Me.TabPageExt1.Controls.Add(Me.lblShowwithGraph)
        Me.TabPageExt1.Controls.Add(Me.lblShowGraphwithVal)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 23)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExt1.Size = New System.Drawing.Size(527, 222)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Details"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'cboShowGraphByValues
        '
        Me.cboShowGraphByValues.AlwaysSaveLastValue = True
        Me.cboShowGraphByValues.DetectStringFormat = False
        Me.cboShowGraphByValues.DisplayMember = ""
        Me.cboShowGraphByValues.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboShowGraphByValues.FillSource = False
        Me.cboShowGraphByValues.ID = "f539fa71-491a-4a27-bd45-0b82a493ee14"
        Me.cboShowGraphByValues.IgnoreProcess = False
        Me.cboShowGraphByValues.Location = New System.Drawing.Point(260, 159)
        Me.cboShowGraphByValues.LOV = Nothing
        Me.cboShowGraphByValues.LOVName = ""
        Me.cboShowGraphByValues.Name = "cboShowGraphByValues"
        Me.cboShowGraphByValues.RestoreLastValue = False
        Me.cboShowGraphByValues.SaveLastValue = False
        Me.cboShowGraphByValues.SelectedValueDefault = Nothing
        Me.cboShowGraphByValues.SelectionLength = 0
        Me.cboShowGraphByValues.SelectionStart = 0
        Me.cboShowGraphByValues.Size = New System.Drawing.Size(176, 21)
        Me.cboShowGraphByValues.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboShowGraphByValues.SourceDataString = New String(-1) {}
        Me.cboShowGraphByValues.TabIndex = 405
        Me.cboShowGraphByValues.ValueMember = ""
        '
        'cboShowGraph
        '
        Me.cboShowGraph.AlwaysSaveLastValue = True
        Me.cboShowGraph.DetectStringFormat = False
        Me.cboShowGraph.DisplayMember = ""
        Me.cboShowGraph.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboShowGraph.FillSource = False
        Me.cboShowGraph.ID = "3c1f4110-3fd7-4e52-bd96-60c1da1fab1c"
        Me.cboShowGraph.IgnoreProcess = False
        Me.cboShowGraph.Location = New System.Drawing.Point(260, 121)
        Me.cboShowGraph.LOV = Nothing
        Me.cboShowGraph.LOVName = ""
        Me.cboShowGraph.Name = "cboShowGraph"
        Me.cboShowGraph.RestoreLastValue = False
        Me.cboShowGraph.SaveLastValue = False
        Me.cboShowGraph.SelectedValueDefault = Nothing
        Me.cboShowGraph.SelectionLength = 0
        Me.cboShowGraph.SelectionStart = 0
        Me.cboShowGraph.Size = New System.Drawing.Size(176, 21)
        Me.cboShowGraph.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboShowGraph.SourceDataString = New String(-1) {}
        Me.cboShowGraph.TabIndex = 404
        Me.cboShowGraph.ValueMember = ""
        '
        'cboAppName
        '
        Me.cboAppName.AlwaysSaveLastValue = True
        Me.cboAppName.DetectStringFormat = False
        Me.cboAppName.DisplayMember = ""
        Me.cboAppName.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboAppName.FillSource = False
        Me.cboAppName.ID = "d90082da-9be9-4c1a-88ed-2e6734a01a1d"
        Me.cboAppName.IgnoreProcess = False
        Me.cboAppName.LOV = Nothing
        Me.cboAppName.LOVName = ""
        Me.cboAppName.Location = New System.Drawing.Point(118, 54)
        Me.cboAppName.Name = "cboAppName"
        Me.cboAppName.RestoreLastValue = False
        Me.cboAppName.SaveLastValue = False
        Me.cboAppName.SelectedValueDefault = Nothing
        Me.cboAppName.SelectionLength = 0
        Me.cboAppName.SelectionStart = 0
        Me.cboAppName.Size = New System.Drawing.Size(176, 21)
        Me.cboAppName.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboAppName.SourceDataString = New String(-1) {}
        Me.cboAppName.TabIndex = 403
        Me.cboAppName.ValueMember = ""
        '
        'chkAvgDet
        '
        Me.chkAvgDet.Location = New System.Drawing.Point(116, 181)
        Me.chkAvgDet.Name = "chkAvgDet"
        Me.chkAvgDet.Size = New System.Drawing.Size(176, 21)
        Me.chkAvgDet.TabIndex = 1
        Me.chkAvgDet.Text = "Show Weighted &Average Details"
        Me.chkAvgDet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHighLow
        '
        Me.chkHighLow.Location = New System.Drawing.Point(316, 181)
        Me.chkHighLow.Name = "chkHighLow"
        Me.chkHighLow.Size = New System.Drawing.Size(176, 21)
        Me.chkHighLow.TabIndex = 2
        Me.chkHighLow.Text = "Show &High/Low Moving Balance"
        Me.chkHighLow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblItemName
        '
        Me.lblItemName.AutoSize = True
        Me.lblItemName.Location = New System.Drawing.Point(26, 7)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(70, 13)
        Me.lblItemName.TabIndex = 399
        Me.lblItemName.Text = "Scale Factor:"
        Me.lblItemName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScaleFactor
        '
        Me.lblScaleFactor.AutoSize = True
        Me.lblScaleFactor.Location = New System.Drawing.Point(55, 31)
        Me.lblScaleFactor.Name = "lblScaleFactor"
        Me.lblScaleFactor.Size = New System.Drawing.Size(41, 13)
        Me.lblScaleFactor.TabIndex = 400
        Me.lblScaleFactor.Text = "Label2"
        '
        'lblAppNames
        '
        Me.lblAppNames.AutoSize = True
        Me.lblAppNames.Location = New System.Drawing.Point(36, 58)
        Me.lblAppNames.Name = "lblAppNames"
        Me.lblAppNames.Size = New System.Drawing.Size(60, 13)
        Me.lblAppNames.TabIndex = 401
        Me.lblAppNames.Text = "App Names:"
        Me.lblAppNames.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPeriodicityToUse
        '
        Me.lblPeriodicityToUse.AutoSize = True
        Me.lblPeriodicityToUse.Location = New System.Drawing.Point(310, 8)
        Me.lblPeriodicityToUse.Name = "lblPeriodicityToUse"
        Me.lblPeriodicityToUse.Size = New System.Drawing.Size(81, 13)
        Me.lblPeriodicityToUse.TabIndex = 402
        Me.lblPeriodicityToUse.Text = "Periodicity to Use:"
        Me.lblPeriodicityToUse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGraph
        '
        Me.lblGraph.AutoSize = True
        Me.lblGraph.Location = New System.Drawing.Point(383, 122)
        Me.lblGraph.Name = "lblGraph"
        Me.lblGraph.Size = New System.Drawing.Size(10, 13)
        Me.lblGraph.TabIndex = 406
        Me.lblGraph.Text = ":"
        Me.lblGraph.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShowwithGraph
        '
        Me.lblShowwithGraph.AutoSize = True
        Me.lblShowwithGraph.Location = New System.Drawing.Point(171, 122)
        Me.lblShowwithGraph.Name = "lblShowwithGraph"
        Me.lblShowwithGraph.Size = New System.Drawing.Size(81, 13)
        Me.lblShowwithGraph.TabIndex = 407
        Me.lblShowwithGraph.Text = "Show in Graph:"
        Me.lblShowwithGraph.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblShowGraphwithVal
        '
        Me.lblShowGraphwithVal.AutoSize = True
        Me.lblShowGraphwithVal.Location = New System.Drawing.Point(28, 161)
        Me.lblShowGraphwithVal.Name = "lblShowGraphwithVal"
        Me.lblShowGraphwithVal.Size = New System.Drawing.Size(213, 13)
        Me.lblShowGraphwithVal.TabIndex = 408
        Me.lblShowGraphwithVal.Text = "Show Stock Summary Graph using:"
        Me.lblShowGraphwithVal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageExt2
        '
        Me.TabPageExt2.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.TabPageExt2.Controls.Add(Me.cboGroup)
        Me.TabPageExt2.Controls.Add(Me.lblConfiguration)
        Me.TabPageExt2.Controls.Add(Me.cboAutoRepeatColumns)
        Me.TabPageExt2.Controls.Add(Me.lblRepeatUsing)
        Me.TabPageExt2.Controls.Add(Me.cboAppStkItemName)
        Me.TabPageExt2.Controls.Add(Me.chkExpandAllLevels)
        Me.TabPageExt2.Controls.Add(Me.lblAppearanceofStockItemNames)
        Me.TabPageExt2.Controls.Add(Me.chkShowOpeningBalance)
        Me.TabPageExt2.Controls.Add(Me.chkShowClosingBalance)
        Me.TabPageExt2.Controls.Add(Me.chkShowGoodOutwards)
        Me.TabPageExt2.Controls.Add(Me.chkShowGoodInwards)
        Me.TabPageExt2.Controls.Add(Me.chkShowValues)
        Me.TabPageExt2.Controls.Add(Me.chkShowRates)
        Me.TabPageExt2.Controls.Add(Me.XpCheckBox1)
        Me.TabPageExt2.Controls.Add(Me.chkShowQty)
        Me.TabPageExt2.Controls.Add(Me.lblGroup)
        Me.TabPageExt2.Location = New System.Drawing.Point(1, 23)
        Me.TabPageExt2.Name = "TabPageExt2"
        Me.TabPageExt2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExt2.Size = New System.Drawing.Size(527, 222)
        Me.TabPageExt2.TabIndex = 1
        Me.TabPageExt2.Text = "Columns"
        Me.TabPageExt2.ThemesEnabled = True
        '
        'cboGroup
        '
        Me.cboGroup.AlwaysSaveLastValue = True
        Me.cboGroup.DetectStringFormat = False
        Me.cboGroup.DisplayMember = ""
        Me.cboGroup.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboGroup.FillSource = False
        Me.cboGroup.ID = "0b209ed9-ec39-4006-8cd1-d7172374f8a1"
        Me.cboGroup.IgnoreProcess = False
        Me.cboGroup.Location = New System.Drawing.Point(430, 133)
        Me.cboGroup.LOV = Nothing
        Me.cboGroup.LOVName = ""
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.RestoreLastValue = False
        Me.cboGroup.SaveLastValue = False
        Me.cboGroup.SelectedValueDefault = Nothing
        Me.cboGroup.SelectionLength = 0
        Me.cboGroup.SelectionStart = 0
        Me.cboGroup.Size = New System.Drawing.Size(101, 21)
        Me.cboGroup.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboGroup.SourceDataString = New String(-1) {}
        Me.cboGroup.TabIndex = 538
        Me.cboGroup.ValueMember = ""
        '
        'lblConfiguration
        '
        Me.lblConfiguration.AutoSize = True
        Me.lblConfiguration.ForeColor = System.Drawing.Color.Firebrick
        Me.lblConfiguration.Location = New System.Drawing.Point(296, 61)
        Me.lblConfiguration.Name = "lblConfiguration"
        Me.lblConfiguration.Size = New System.Drawing.Size(127, 13)
        Me.lblConfiguration.TabIndex = 536
        Me.lblConfiguration.Text = "Repeat at the Bottom"
        Me.lblConfiguration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAutoRepeatColumns
        '
        Me.cboAutoRepeatColumns.AlwaysSaveLastValue = True
        Me.cboAutoRepeatColumns.DetectStringFormat = False
        Me.cboAutoRepeatColumns.DisplayMember = ""
        Me.cboAutoRepeatColumns.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboAutoRepeatColumns.FillSource = False
        Me.cboAutoRepeatColumns.ID = "c7b164e0-f126-4752-afc7-ad7b7fe31397"
        Me.cboAutoRepeatColumns.IgnoreProcess = False
        Me.cboAutoRepeatColumns.LOV = Nothing
        Me.cboAutoRepeatColumns.LOVName = ""
        Me.cboAutoRepeatColumns.Location = New System.Drawing.Point(430, 86)
        Me.cboAutoRepeatColumns.Name = "cboAutoRepeatColumns"
        Me.cboAutoRepeatColumns.RestoreLastValue = False
        Me.cboAutoRepeatColumns.SaveLastValue = False
        Me.cboAutoRepeatColumns.SelectedValueDefault = Nothing
        Me.cboAutoRepeatColumns.SelectionLength = 0
        Me.cboAutoRepeatColumns.SelectionStart = 0
        Me.cboAutoRepeatColumns.Size = New System.Drawing.Size(101, 21)
        Me.cboAutoRepeatColumns.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboAutoRepeatColumns.SourceDataString = New String(-1) {}
        Me.cboAutoRepeatColumns.TabIndex = 537
        Me.cboAutoRepeatColumns.ValueMember = ""
        '
        'lblRepeatUsing
        '
        Me.lblRepeatUsing.AutoSize = True
        Me.lblRepeatUsing.Location = New System.Drawing.Point(371, 88)
        Me.lblRepeatUsing.Name = "lblRepeatUsing"
        Me.lblRepeatUsing.Size = New System.Drawing.Size(52, 13)
        Me.lblRepeatUsing.TabIndex = 535
        Me.lblRepeatUsing.Text = "Repeat :"
        Me.lblRepeatUsing.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboAppStkItemName
        '
        Me.cboAppStkItemName.AlwaysSaveLastValue = True
        Me.cboAppStkItemName.DetectStringFormat = False
        Me.cboAppStkItemName.DisplayMember = ""
        Me.cboAppStkItemName.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboAppStkItemName.FillSource = False
        Me.cboAppStkItemName.ID = "d90082da-9be9-4c1a-88ed-2e6734a01a1d"
        Me.cboAppStkItemName.IgnoreProcess = False
        Me.cboAppStkItemName.LOV = Nothing
        Me.cboAppStkItemName.LOVName = ""
        Me.cboAppStkItemName.Location = New System.Drawing.Point(430, 58)
        Me.cboAppStkItemName.Name = "cboAppStkItemName"
        Me.cboAppStkItemName.RestoreLastValue = False
        Me.cboAppStkItemName.SaveLastValue = False
        Me.cboAppStkItemName.SelectedValueDefault = Nothing
        Me.cboAppStkItemName.SelectionLength = 0
        Me.cboAppStkItemName.SelectionStart = 0
        Me.cboAppStkItemName.Size = New System.Drawing.Size(101, 21)
        Me.cboAppStkItemName.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboAppStkItemName.SourceDataString = New String(-1) {}
        Me.cboAppStkItemName.TabIndex = 534
        Me.cboAppStkItemName.ValueMember = ""
        '
        'chkExpandAllLevels
        '
        Me.chkExpandAllLevels.Location = New System.Drawing.Point(248, 3)
        Me.chkExpandAllLevels.Name = "chkExpandAllLevels"
        Me.chkExpandAllLevels.Size = New System.Drawing.Size(162, 20)
        Me.chkExpandAllLevels.TabIndex = 531
        Me.chkExpandAllLevels.Text = "&Expand All Levels"
        Me.chkExpandAllLevels.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAppearanceofStockItemNames
        '
        Me.lblAppearanceofStockItemNames.AutoSize = True
        Me.lblAppearanceofStockItemNames.ForeColor = System.Drawing.Color.Firebrick
        Me.lblAppearanceofStockItemNames.Location = New System.Drawing.Point(359, 40)
        Me.lblAppearanceofStockItemNames.Name = "lblAppearanceofStockItemNames"
        Me.lblAppearanceofStockItemNames.Size = New System.Drawing.Size(65, 13)
        Me.lblAppearanceofStockItemNames.TabIndex = 533
        Me.lblAppearanceofStockItemNames.Text = "Appearance"
        Me.lblAppearanceofStockItemNames.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkShowOpeningBalance
        '
        Me.chkShowOpeningBalance.Location = New System.Drawing.Point(27, 3)
        Me.chkShowOpeningBalance.Name = "chkShowOpeningBalance"
        Me.chkShowOpeningBalance.Size = New System.Drawing.Size(162, 20)
        Me.chkShowOpeningBalance.TabIndex = 522
        Me.chkShowOpeningBalance.Text = "Show &Opening Balance"
        Me.chkShowOpeningBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowClosingBalance
        '
        Me.chkShowClosingBalance.Location = New System.Drawing.Point(248, 27)
        Me.chkShowClosingBalance.Name = "chkShowClosingBalance"
        Me.chkShowClosingBalance.Size = New System.Drawing.Size(162, 20)
        Me.chkShowClosingBalance.TabIndex = 524
        Me.chkShowClosingBalance.Text = "&Show Closing Balance"
        Me.chkShowClosingBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowGoodOutwards
        '
        Me.chkShowGoodOutwards.Location = New System.Drawing.Point(248, 71)
        Me.chkShowGoodOutwards.Name = "chkShowGoodOutwards"
        Me.chkShowGoodOutwards.Size = New System.Drawing.Size(162, 20)
        Me.chkShowGoodOutwards.TabIndex = 528
        Me.chkShowGoodOutwards.Text = "Show &Outwards"
        Me.chkShowGoodOutwards.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowGoodInwards
        '
        Me.chkShowGoodInwards.Location = New System.Drawing.Point(27, 71)
        Me.chkShowGoodInwards.Name = "chkShowGoodInwards"
        Me.chkShowGoodInwards.Size = New System.Drawing.Size(162, 20)
        Me.chkShowGoodInwards.TabIndex = 527
        Me.chkShowGoodInwards.Text = "Show &Inwards"
        Me.chkShowGoodInwards.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowValues
        '
        Me.chkShowValues.Location = New System.Drawing.Point(248, 49)
        Me.chkShowValues.Name = "chkShowValues"
        Me.chkShowValues.Size = New System.Drawing.Size(162, 20)
        Me.chkShowValues.TabIndex = 526
        Me.chkShowValues.Text = "Show &Value"
        Me.chkShowValues.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowRates
        '
        Me.chkShowRates.Location = New System.Drawing.Point(248, 93)
        Me.chkShowRates.Name = "chkShowRates"
        Me.chkShowRates.Size = New System.Drawing.Size(162, 20)
        Me.chkShowRates.TabIndex = 530
        Me.chkShowRates.Text = "S&how Rates"
        Me.chkShowRates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XpCheckBox1
        '
        Me.XpCheckBox1.Location = New System.Drawing.Point(27, 49)
        Me.XpCheckBox1.Name = "XpCheckBox1"
        Me.XpCheckBox1.Size = New System.Drawing.Size(162, 20)
        Me.XpCheckBox1.TabIndex = 525
        Me.XpCheckBox1.Text = "Show Deb&it/Credit Details"
        Me.XpCheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowQty
        '
        Me.chkShowQty.Location = New System.Drawing.Point(27, 27)
        Me.chkShowQty.Name = "chkShowQty"
        Me.chkShowQty.Size = New System.Drawing.Size(162, 20)
        Me.chkShowQty.TabIndex = 523
        Me.chkShowQty.Text = "Show &Quantity"
        Me.chkShowQty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGroup.Location = New System.Drawing.Point(26, 117)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(160, 13)
        Me.lblGroup.TabIndex = 529
        Me.lblGroup.Text = "Show the No. of Columns in:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkConsumption
        '
        Me.chkConsumption.Location = New System.Drawing.Point(212, 71)
        Me.chkConsumption.Name = "chkConsumption"
        Me.chkConsumption.Size = New System.Drawing.Size(128, 21)
        Me.chkConsumption.TabIndex = 532
        Me.chkConsumption.Text = "Show as Co&nsumption"
        Me.chkConsumption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAltUnits
        '
        Me.chkAltUnits.Location = New System.Drawing.Point(361, 9)
        Me.chkAltUnits.Name = "chkAltUnits"
        Me.chkAltUnits.Size = New System.Drawing.Size(123, 21)
        Me.chkAltUnits.TabIndex = 531
        Me.chkAltUnits.Text = "Show in &Alt Units"
        Me.chkAltUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkTailUnits
        '
        Me.chkTailUnits.Location = New System.Drawing.Point(212, 15)
        Me.chkTailUnits.Name = "chkTailUnits"
        Me.chkTailUnits.Size = New System.Drawing.Size(128, 21)
        Me.chkTailUnits.TabIndex = 529
        Me.chkTailUnits.Text = "Show &Tail Units"
        Me.chkTailUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(154, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(201, 13)
        Me.Label4.TabIndex = 535
        Me.Label4.Text = "Show quantities in different units as:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageAdv1
        '
        Me.TabPageAdv1.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.TabPageAdv1.Controls.Add(Me.CheckedListBox1)
        Me.TabPageAdv1.Controls.Add(Me.Label1)
        Me.TabPageAdv1.Controls.Add(Me.cboUnits)
        Me.TabPageAdv1.Controls.Add(Me.lblUnits)
        Me.TabPageAdv1.Controls.Add(Me.cboValuation)
        Me.TabPageAdv1.Controls.Add(Me.Label4)
        Me.TabPageAdv1.Controls.Add(Me.chkAvgDet)
        Me.TabPageAdv1.Controls.Add(Me.chkTailUnits)
        Me.TabPageAdv1.Controls.Add(Me.chkAltUnits)
        Me.TabPageAdv1.Controls.Add(Me.chkConsumption)
        Me.TabPageAdv1.Location = New System.Drawing.Point(1, 23)
        Me.TabPageAdv1.Name = "TabPageAdv1"
        Me.TabPageAdv1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAdv1.Size = New System.Drawing.Size(527, 222)
        Me.TabPageAdv1.TabIndex = 2
        Me.TabPageAdv1.Text = "Other Options"
        Me.TabPageAdv1.ThemesEnabled = True
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(41, 139)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(300, 109)
        Me.CheckedListBox1.TabIndex = 540
        Me.CheckedListBox1.ThreeDCheckBoxes = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 539
        Me.Label1.Text = "Both"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboUnits
        '
        Me.cboUnits.AlwaysSaveLastValue = True
        Me.cboUnits.DetectStringFormat = False
        Me.cboUnits.DisplayMember = ""
        Me.cboUnits.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboUnits.FillSource = False
        Me.cboUnits.ID = "f5da7ac4-d120-439f-9bad-0e4322fc0242"
        Me.cboUnits.IgnoreProcess = False
        Me.cboUnits.LOV = Nothing
        Me.cboUnits.LOVName = ""
        Me.cboUnits.Location = New System.Drawing.Point(361, 95)
        Me.cboUnits.Name = "cboUnits"
        Me.cboUnits.RestoreLastValue = False
        Me.cboUnits.SaveLastValue = False
        Me.cboUnits.SelectedValueDefault = Nothing
        Me.cboUnits.SelectionLength = 0
        Me.cboUnits.SelectionStart = 0
        Me.cboUnits.Size = New System.Drawing.Size(123, 21)
        Me.cboUnits.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboUnits.SourceDataString = New String(-1) {}
        Me.cboUnits.TabIndex = 538
        Me.cboUnits.ValueMember = ""
        '
        'lblUnits
        '
        Me.lblUnits.AutoSize = True
        Me.lblUnits.Location = New System.Drawing.Point(320, 97)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(37, 13)
        Me.lblUnits.TabIndex = 537
        Me.lblUnits.Text = "Units:"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboValuation
        '
        Me.cboValuation.AlwaysSaveLastValue = True
        Me.cboValuation.DetectStringFormat = False
        Me.cboValuation.DisplayMember = ""
        Me.cboValuation.DropDownWidth = System.Windows.Forms.ComboBoxDropDownWidth.Default
        Me.cboValuation.FillSource = False
        Me.cboValuation.ID = "0dc03c74-f0c4-4974-b738-0bcbd473a2f3"
        Me.cboValuation.IgnoreProcess = False
        Me.cboValuation.LOV = Nothing
        Me.cboValuation.LOVName = ""
        Me.cboValuation.Location = New System.Drawing.Point(361, 69)
        Me.cboValuation.Name = "cboValuation"
        Me.cboValuation.RestoreLastValue = False
        Me.cboValuation.SaveLastValue = False
        Me.cboValuation.SelectedValueDefault = Nothing
        Me.cboValuation.SelectionLength = 0
        Me.cboValuation.SelectionStart = 0
        Me.cboValuation.Size = New System.Drawing.Size(123, 21)
        Me.cboValuation.SortOrder = BELMEVEL.UI.Controls.AutoCompleteCombo.SortOrderType.Ascending
        Me.cboValuation.SourceDataString = New String(-1) {}
        Me.cboValuation.TabIndex = 536
        Me.cboValuation.ValueMember = ""
        '
        'DlgCRStockSummary
        '
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(535, 291)
        Me.Controls.Add(Me.pbxOptions)
        Me.Icon = Global.BELMEVEL.Reports.My.Resources.Resources.BELMEVELLogo
        Me.Name = "DlgCRStockSummary"
        Me.Text = "Stock Summary"
        Me.pbxOptions.ResumeLayout(False)
        Me.TabControlExt3.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabPageExt2.ResumeLayout(False)
        Me.TabPageExt2.PerformLayout()
        Me.TabPageAdv1.ResumeLayout(False)
        Me.TabPageAdv1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
