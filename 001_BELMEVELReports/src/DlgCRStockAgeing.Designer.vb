Partial Class DlgCRStockAgeing
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Public WithEvents cboShowGraphByValues As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboShowGraph As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As BELMEVEL.UI.Controls.AutoCompleteCombo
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
    Public WithEvents cboGroups As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAgeingStyle As System.Windows.Forms.Label
    Public WithEvents cboAgeingStyle As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents chkShowExpired As Landevel.UI.XpCheckBox
    Friend WithEvents chkShowAmount As Landevel.UI.XpCheckBox
    Friend WithEvents grd As GridExtensions.DataEntryGrid

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim lblIncludeAmount As System.Windows.Forms.Label
        Dim lblAgeingCategories As System.Windows.Forms.Label
        Me.pbxOptions = New System.Windows.Forms.Panel()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.TabControlExt3 = New Syncfusion.Windows.Forms.Tools.TabControlAdv()
        Me.TabPageExt2 = New Syncfusion.Windows.Forms.Tools.TabPageAdv()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cboShowGraphByValues = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboShowGraph = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboAppName = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkAvgDet = New Landevel.UI.XpCheckBox()
        Me.chkHighLow = New Landevel.UI.XpCheckBox()
        Me.cboGroups = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboAgeingStyle = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkShowExpired = New Landevel.UI.XpCheckBox()
        Me.chkShowAmount = New Landevel.UI.XpCheckBox()
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.lblItemName = New System.Windows.Forms.Label()
        Me.lblScaleFactor = New System.Windows.Forms.Label()
        Me.lblAppNames = New System.Windows.Forms.Label()
        Me.lblPeriodicityToUse = New System.Windows.Forms.Label()
        Me.lblGraph = New System.Windows.Forms.Label()
        Me.lblShowwithGraph = New System.Windows.Forms.Label()
        Me.lblShowGraphwithVal = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAgeingStyle = New System.Windows.Forms.Label()
        lblIncludeAmount = New System.Windows.Forms.Label()
        lblAgeingCategories = New System.Windows.Forms.Label()
        Me.pbxOptions.SuspendLayout()
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        CType(Me.TabControlExt3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt3.SuspendLayout()
        Me.TabPageExt2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblItemName
        '
        If SmartListDataSet.GetSmartList("lblItemName") Is Nothing Then
            Me.lblItemName.Location = New System.Drawing.Point(16, 16)
        End If
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(80, 23)
        Me.lblItemName.TabIndex = 1029
        Me.lblItemName.Text = "Item Name"
        Me.lblItemName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblScaleFactor
        '
        If SmartListDataSet.GetSmartList("lblScaleFactor") Is Nothing Then
            Me.lblScaleFactor.Location = New System.Drawing.Point(8, 48)
        End If
        Me.lblScaleFactor.Name = "lblScaleFactor"
        Me.lblScaleFactor.Size = New System.Drawing.Size(88, 23)
        Me.lblScaleFactor.TabIndex = 1033
        Me.lblScaleFactor.Text = "Scale Factor"
        Me.lblScaleFactor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAppNames
        '
        If SmartListDataSet.GetSmartList("lblAppNames") Is Nothing Then
            Me.lblAppNames.Location = New System.Drawing.Point(8, 80)
        End If
        Me.lblAppNames.Name = "lblAppNames"
        Me.lblAppNames.Size = New System.Drawing.Size(88, 23)
        Me.lblAppNames.TabIndex = 1032
        Me.lblAppNames.Text = "App(s)/Ys"
        Me.lblAppNames.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPeriodicityToUse
        '
        If SmartListDataSet.GetSmartList("lblPeriodicityToUse") Is Nothing Then
            Me.lblPeriodicityToUse.Location = New System.Drawing.Point(8, 112)
        End If
        Me.lblPeriodicityToUse.Name = "lblPeriodicityToUse"
        Me.lblPeriodicityToUse.Size = New System.Drawing.Size(88, 23)
        Me.lblPeriodicityToUse.TabIndex = 1034
        Me.lblPeriodicityToUse.Text = "Group"
        Me.lblPeriodicityToUse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGraph
        '
        If SmartListDataSet.GetSmartList("lblGraph") Is Nothing Then
            Me.lblGraph.Location = New System.Drawing.Point(84, 168)
        End If
        Me.lblGraph.Name = "lblGraph"
        Me.lblGraph.Size = New System.Drawing.Size(104, 16)
        Me.lblGraph.TabIndex = 1040
        Me.lblGraph.Text = "Show multi-x graph"
        Me.lblGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShowwithGraph
        '
        If SmartListDataSet.GetSmartList("lblShowwithGraph") Is Nothing Then
            Me.lblShowwithGraph.Location = New System.Drawing.Point(83, 144)
        End If
        Me.lblShowwithGraph.Name = "lblShowwithGraph"
        Me.lblShowwithGraph.Size = New System.Drawing.Size(104, 16)
        Me.lblShowwithGraph.TabIndex = 1039
        Me.lblShowwithGraph.Text = "Show with graph"
        Me.lblShowwithGraph.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblShowGraphwithVal
        '
        If SmartListDataSet.GetSmartList("lblShowGraphwithVal") Is Nothing Then
            Me.lblShowGraphwithVal.Location = New System.Drawing.Point(8, 216)
        End If
        Me.lblShowGraphwithVal.Name = "lblShowGraphwithVal"
        Me.lblShowGraphwithVal.Size = New System.Drawing.Size(200, 16)
        Me.lblShowGraphwithVal.TabIndex = 1037
        Me.lblShowGraphwithVal.Text = "Show graph with values"
        '
        'pbxOptions
        '
        Me.pbxOptions.Controls.Add(Me.TabControlExt2)
        If SmartListDataSet.GetSmartList("pbxOptions") Is Nothing Then
            Me.pbxOptions.Location = New System.Drawing.Point(8, 464)
        End If
        Me.pbxOptions.Name = "pbxOptions"
        Me.pbxOptions.Size = New System.Drawing.Size(667, 20)
        Me.pbxOptions.TabIndex = 36
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.ImageLocation = New System.Drawing.Point(4, 6)
        If SmartListDataSet.GetSmartList("TabControlExt2") Is Nothing Then
            Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        End If
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(667, 20)
        Me.TabControlExt2.TabIndex = 515
        Me.TabControlExt2.TabOverlap = -4
        Me.TabControlExt2.TabSize = New System.Drawing.Size(65, 16)
        Me.TabControlExt2.ThemesEnabled = True
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.TabControlExt3)
        If SmartListDataSet.GetSmartList("TabPageExt1") Is Nothing Then
            Me.TabPageExt1.Location = New System.Drawing.Point(1, 23)
        End If
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(665, 272)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Options"
        Me.TabPageExt1.ToolTip = Nothing
        '
        'TabControlExt3
        '
        Me.TabControlExt3.Controls.Add(Me.TabPageExt2)
        Me.TabControlExt3.Dock = System.Windows.Forms.DockStyle.Fill
        If SmartListDataSet.GetSmartList("TabControlExt3") Is Nothing Then
            Me.TabControlExt3.Location = New System.Drawing.Point(0, 0)
        End If
        Me.TabControlExt3.Name = "TabControlExt3"
        Me.TabControlExt3.Size = New System.Drawing.Size(665, 272)
        Me.TabControlExt3.TabIndex = 0
        Me.TabControlExt3.TabOverlap = -2
        Me.TabControlExt3.TabPosition = Syncfusion.Windows.Forms.Tools.TabPosition.Right
        Me.TabControlExt3.TabSize = New System.Drawing.Size(22, 65)
        Me.TabControlExt3.Text = "TabControlEx3"
        Me.TabControlExt3.ThemesEnabled = True
        '
        'TabPageExt2
        '
        Me.TabPageExt2.Controls.Add(Me.chkShowAmount)
        Me.TabPageExt2.Controls.Add(Me.chkShowExpired)
        Me.TabPageExt2.Controls.Add(Me.cboAgeingStyle)
        Me.TabPageExt2.Controls.Add(Me.Label4)
        Me.TabPageExt2.Controls.Add(Me.lblAgeingStyle)
        Me.TabPageExt2.Controls.Add(Me.chkAvgDet)
        Me.TabPageExt2.Controls.Add(Me.chkHighLow)
        Me.TabPageExt2.Controls.Add(Me.lblItemName)
        Me.TabPageExt2.Controls.Add(Me.cboGroups)
        Me.TabPageExt2.Controls.Add(Me.cboAppName)
        Me.TabPageExt2.Controls.Add(Me.lblScaleFactor)
        Me.TabPageExt2.Controls.Add(Me.lblAppNames)
        Me.TabPageExt2.Controls.Add(Me.lblPeriodicityToUse)
        Me.TabPageExt2.Controls.Add(Me.lblGraph)
        Me.TabPageExt2.Controls.Add(Me.lblShowwithGraph)
        Me.TabPageExt2.Controls.Add(Me.cboShowGraph)
        Me.TabPageExt2.Controls.Add(Me.lblShowGraphwithVal)
        Me.TabPageExt2.Controls.Add(Me.cboShowGraphByValues)
        Me.TabPageExt2.Controls.Add(lblIncludeAmount)
        Me.TabPageExt2.Controls.Add(Me.grd)
        Me.TabPageExt2.Controls.Add(lblAgeingCategories)
        Me.TabPageExt2.Location = New System.Drawing.Point(2, 2)
        Me.TabPageExt2.Name = "TabPageExt2"
        Me.TabPageExt2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageExt2.Size = New System.Drawing.Size(660, 268)
        Me.TabPageExt2.TabIndex = 1
        Me.TabPageExt2.Text = "Select"
        Me.TabPageExt2.ThemesEnabled = True
        '
        'cmdCancel
        '
        If SmartListDataSet.GetSmartList("cmdCancel") Is Nothing Then
            Me.cmdCancel.Location = New System.Drawing.Point(322, 244)
        End If
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(65, 24)
        Me.cmdCancel.TabIndex = 17
        Me.cmdCancel.Text = "&Cancel"
        '
        'cmdOK
        '
        If SmartListDataSet.GetSmartList("cmdOK") Is Nothing Then
            Me.cmdOK.Location = New System.Drawing.Point(254, 244)
        End If
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(65, 24)
        Me.cmdOK.TabIndex = 16
        Me.cmdOK.Text = "&Run"
        '
        'cboShowGraphByValues
        '
        If SmartListDataSet.GetSmartList("cboShowGraphByValues") Is Nothing Then
            Me.cboShowGraphByValues.Location = New System.Drawing.Point(216, 213)
        End If
        Me.cboShowGraphByValues.Name = "cboShowGraphByValues"
        Me.cboShowGraphByValues.PopupContainerSize = New System.Drawing.Size(0, 0)
        Me.cboShowGraphByValues.ShowFieldBrowse = False
        Me.cboShowGraphByValues.Size = New System.Drawing.Size(150, 21)
        Me.cboShowGraphByValues.TabIndex = 6
        '
        'cboShowGraph
        '
        If SmartListDataSet.GetSmartList("cboShowGraph") Is Nothing Then
            Me.cboShowGraph.Location = New System.Drawing.Point(8, 213)
        End If
        Me.cboShowGraph.Name = "cboShowGraph"
        Me.cboShowGraph.PopupContainerSize = New System.Drawing.Size(0, 0)
        Me.cboShowGraph.ShowFieldBrowse = False
        Me.cboShowGraph.Size = New System.Drawing.Size(140, 21)
        Me.cboShowGraph.TabIndex = 5
        '
        'cboAppName
        '
        If SmartListDataSet.GetSmartList("cboAppName") Is Nothing Then
            Me.cboAppName.Location = New System.Drawing.Point(96, 80)
        End If
        Me.cboAppName.Name = "cboAppName"
        Me.cboAppName.PopupContainerSize = New System.Drawing.Size(0, 0)
        Me.cboAppName.ShowFieldBrowse = False
        Me.cboAppName.Size = New System.Drawing.Size(232, 21)
        Me.cboAppName.TabIndex = 2
        '
        'chkAvgDet
        '
        If SmartListDataSet.GetSmartList("chkAvgDet") Is Nothing Then
            Me.chkAvgDet.Location = New System.Drawing.Point(443, 32)
        End If
        Me.chkAvgDet.Name = "chkAvgDet"
        Me.chkAvgDet.Size = New System.Drawing.Size(216, 24)
        Me.chkAvgDet.TabIndex = 10
        Me.chkAvgDet.Text = "Group Totals"
        '
        'chkHighLow
        '
        If SmartListDataSet.GetSmartList("chkHighLow") Is Nothing Then
            Me.chkHighLow.Location = New System.Drawing.Point(443, 45)
        End If
        Me.chkHighLow.Name = "chkHighLow"
        Me.chkHighLow.Size = New System.Drawing.Size(220, 19)
        Me.chkHighLow.TabIndex = 7
        Me.chkHighLow.Text = "Highlight Duplicates"
        '
        'cboGroups
        '
        If SmartListDataSet.GetSmartList("cboGroups") Is Nothing Then
            Me.cboGroups.Location = New System.Drawing.Point(96, 112)
        End If
        Me.cboGroups.Name = "cboGroups"
        Me.cboGroups.PopupContainerSize = New System.Drawing.Size(0, 0)
        Me.cboGroups.ShowFieldBrowse = False
        Me.cboGroups.Size = New System.Drawing.Size(232, 21)
        Me.cboGroups.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        If SmartListDataSet.GetSmartList("Label4") Is Nothing Then
            Me.Label4.Location = New System.Drawing.Point(8, 144)
        End If
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 14)
        Me.Label4.TabIndex = 1118
        Me.Label4.Text = "Ageing style"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAgeingStyle
        '
        Me.lblAgeingStyle.AutoSize = True
        If SmartListDataSet.GetSmartList("lblAgeingStyle") Is Nothing Then
            Me.lblAgeingStyle.Location = New System.Drawing.Point(8, 16)
        End If
        Me.lblAgeingStyle.Name = "lblAgeingStyle"
        Me.lblAgeingStyle.Size = New System.Drawing.Size(87, 14)
        Me.lblAgeingStyle.TabIndex = 1116
        Me.lblAgeingStyle.Text = "Ageing style"
        Me.lblAgeingStyle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIncludeAmount
        '
        lblIncludeAmount.AutoSize = True
        If SmartListDataSet.GetSmartList("lblIncludeAmount") Is Nothing Then
            lblIncludeAmount.Location = New System.Drawing.Point(191, 16)
        End If
        lblIncludeAmount.Name = "lblIncludeAmount"
        lblIncludeAmount.Size = New System.Drawing.Size(110, 14)
        lblIncludeAmount.TabIndex = 1043
        lblIncludeAmount.Text = "Display Amount Units"
        lblIncludeAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAgeingCategories
        '
        lblAgeingCategories.AutoSize = True
        If SmartListDataSet.GetSmartList("lblAgeingCategories") Is Nothing Then
            lblAgeingCategories.Location = New System.Drawing.Point(9, 32)
        End If
        lblAgeingCategories.Name = "lblAgeingCategories"
        lblAgeingCategories.Size = New System.Drawing.Size(412, 14)
        lblAgeingCategories.TabIndex = 1119
        lblAgeingCategories.Text = "Ageing categories"
        '
        'cboAgeingStyle
        '
        If SmartListDataSet.GetSmartList("cboAgeingStyle") Is Nothing Then
            Me.cboAgeingStyle.Location = New System.Drawing.Point(96, 16)
        End If
        Me.cboAgeingStyle.Name = "cboAgeingStyle"
        Me.cboAgeingStyle.PopupContainerSize = New System.Drawing.Size(0, 0)
        Me.cboAgeingStyle.ShowFieldBrowse = False
        Me.cboAgeingStyle.ShowItemToolTips = False
        Me.cboAgeingStyle.Size = New System.Drawing.Size(80, 21)
        Me.cboAgeingStyle.TabIndex = 1121
        '
        'chkShowExpired
        '
        If SmartListDataSet.GetSmartList("chkShowExpired") Is Nothing Then
            Me.chkShowExpired.Location = New System.Drawing.Point(443, 16)
        End If
        Me.chkShowExpired.Name = "chkShowExpired"
        Me.chkShowExpired.Size = New System.Drawing.Size(216, 16)
        Me.chkShowExpired.TabIndex = 1211
        Me.chkShowExpired.Text = "Show Expired Items"
        '
        'chkShowAmount
        '
        If SmartListDataSet.GetSmartList("chkShowAmount") Is Nothing Then
            Me.chkShowAmount.Location = New System.Drawing.Point(200, 32)
        End If
        Me.chkShowAmount.Name = "chkShowAmount"
        Me.chkShowAmount.Size = New System.Drawing.Size(94, 80)
        Me.chkShowAmount.TabIndex = 1225
        Me.chkShowAmount.Text = "Amount Units"
        '
        'grd
        '
        Me.grd.AllowDragAndDrop = True
        Me.grd.AllowExtendedPasteMode = True
        Me.grd.alternatingRowColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.grd.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer))
        If SmartListDataSet.GetSmartList("grd") Is Nothing Then
            Me.grd.Location = New System.Drawing.Point(8, 47)
        End If
        Me.grd.Name = "grd"
        Me.grd.numberOfFooterLines = CType(0, Short)
        Me.grd.RowGetAutoHeight = False
        Me.grd.Size = New System.Drawing.Size(186, 154)
        Me.grd.TabIndex = 1126
        Me.grd.UseSortArrows2000 = True
        Me.grd.UseSortArrowsXP = True
        Me.grd.VisualStyle = Syncfusion.Windows.Forms.GridVisualStyles.Office2003
        '
        'DlgCRStockAgeing
        '
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(684, 494)
        Me.Controls.Add(Me.pbxOptions)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Name = "DlgCRStockAgeing"
        Me.Text = "Stock Ageing Analysis"
        Me.Controls.SetChildIndex(Me.cmdCancel, 0)
        Me.Controls.SetChildIndex(Me.cmdOK, 0)
        Me.Controls.SetChildIndex(Me.pbxOptions, 0)
        Me.pbxOptions.ResumeLayout(False)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        CType(Me.TabControlExt3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt3.ResumeLayout(False)
        Me.TabPageExt2.ResumeLayout(False)
        Me.TabPageExt2.PerformLayout()
        Me.ResumeLayout(False)
    End Sub
End Class
