Partial Class DlgCRRG23CPartI
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents pbxOptions As System.Windows.Forms.Panel
    Public WithEvents cboStockItemName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents lblItemName As System.Windows.Forms.Label
    Public WithEvents cboShowGraphByValues As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboShowGraph As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents chkShowQty As Landevel.UI.XpCheckBox
    Public WithEvents lblAppNames As System.Windows.Forms.Label
    Public WithEvents lblPeriodicityToUse As System.Windows.Forms.Label
    Public WithEvents lblGraph As System.Windows.Forms.Label
    Public WithEvents lblShowwithGraph As System.Windows.Forms.Label
    Public WithEvents lblShowGraphwithVal As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.pbxOptions = New System.Windows.Forms.Panel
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
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.pbxOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'BaseDlgReportCustomize
        '
        Me.BaseButtonsRightMargin = 30
        Me.ClientSize = New System.Drawing.Size(291, 307)
        Me.Name = "DlgCRRG23CPartI"
        Me.baseExpandPanel.SetShowChecked(Me, True)
        Me.baseExpandPanel.SetShowExpandCollapse(Me, Syncfusion.Windows.Forms.Tools.ExpandButtonVisible.All)
        Me.baseExpandPanel.SetTabIndex(Me, 0)
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(291, 307)
        Me.TabControlExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.baseExpandPanel.SetEnableMyControl(Me.TabControlExt2, True)
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 32)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(291, 307)
        Me.TabControlExt2.TabIndex = 0
        Me.TabControlExt2.Text = "TabControlExt2"
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageExt1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageExt1.Controls.Add(Me.pbxOptions)
        Me.baseExpandPanel.SetEnableMyControl(Me.TabPageExt1, True)
        Me.TabPageExt1.ForeColor = System.Drawing.Color.Black
        Me.TabPageExt1.Location = New System.Drawing.Point(0, 24)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(291, 283)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Fields"
        '
        'pbxOptions
        '
        Me.pbxOptions.Controls.Add(Me.cboStockItemName)
        Me.pbxOptions.Controls.Add(Me.lblItemName)
        Me.pbxOptions.Controls.Add(Me.cboShowGraphByValues)
        Me.pbxOptions.Controls.Add(Me.cboShowGraph)
        Me.pbxOptions.Controls.Add(Me.cboAppName)
        Me.pbxOptions.Controls.Add(Me.chkShowQty)
        Me.pbxOptions.Controls.Add(Me.lblAppNames)
        Me.pbxOptions.Controls.Add(Me.lblPeriodicityToUse)
        Me.pbxOptions.Controls.Add(Me.lblGraph)
        Me.pbxOptions.Controls.Add(Me.lblShowwithGraph)
        Me.pbxOptions.Controls.Add(Me.lblShowGraphwithVal)
        Me.pbxOptions.Location = New System.Drawing.Point(0, -4)
        Me.pbxOptions.Name = "pbxOptions"
        Me.pbxOptions.Size = New System.Drawing.Size(256, 262)
        Me.pbxOptions.TabIndex = 5
        '
        'cboStockItemName
        '
        Me.cboStockItemName.Location = New System.Drawing.Point(6, 57)
        Me.cboStockItemName.MaxDownItem = 10
        Me.cboStockItemName.Name = "cboStockItemName"
        Me.cboStockItemName.Size = New System.Drawing.Size(240, 21)
        Me.cboStockItemName.TabIndex = 15
        Me.cboStockItemName.WatermarkEnabled = True
        Me.cboStockItemName.WatermarkText = "Select an item"
        '
        'lblItemName
        '
        Me.lblItemName.Location = New System.Drawing.Point(9, 44)
        Me.lblItemName.Name = "lblItemName"
        Me.lblItemName.Size = New System.Drawing.Size(136, 12)
        Me.lblItemName.TabIndex = 23
        Me.lblItemName.Text = "Item name"
        '
        'cboShowGraphByValues
        '
        Me.cboShowGraphByValues.Location = New System.Drawing.Point(8, 208)
        Me.cboShowGraphByValues.MaxDownItem = 10
        Me.cboShowGraphByValues.Name = "cboShowGraphByValues"
        Me.cboShowGraphByValues.Size = New System.Drawing.Size(240, 21)
        Me.cboShowGraphByValues.TabIndex = 22
        Me.cboShowGraphByValues.WatermarkEnabled = True
        Me.cboShowGraphByValues.WatermarkText = "Select a value"
        '
        'cboShowGraph
        '
        Me.cboShowGraph.Location = New System.Drawing.Point(8, 161)
        Me.cboShowGraph.MaxDownItem = 10
        Me.cboShowGraph.Name = "cboShowGraph"
        Me.cboShowGraph.Size = New System.Drawing.Size(240, 21)
        Me.cboShowGraph.TabIndex = 22
        Me.cboShowGraph.WatermarkEnabled = True
        Me.cboShowGraph.WatermarkText = "Select a value"
        '
        'cboAppName
        '
        Me.cboAppName.Location = New System.Drawing.Point(8, 12)
        Me.cboAppName.MaxDownItem = 10
        Me.cboAppName.Name = "cboAppName"
        Me.cboAppName.Size = New System.Drawing.Size(240, 21)
        Me.cboAppName.TabIndex = 22
        Me.cboAppName.WatermarkEnabled = True
        Me.cboAppName.WatermarkText = "Select an appellation"
        '
        'chkShowQty
        '
        Me.chkShowQty.Location = New System.Drawing.Point(8, 104)
        Me.chkShowQty.Name = "chkShowQty"
        Me.chkShowQty.Size = New System.Drawing.Size(128, 24)
        Me.chkShowQty.TabIndex = 21
        Me.chkShowQty.Text = "Show qty/vol"
        Me.chkShowQty.TextBackFocus = System.Drawing.SystemColors.Window
        '
        'lblAppNames
        '
        Me.lblAppNames.Location = New System.Drawing.Point(9, 0)
        Me.lblAppNames.Name = "lblAppNames"
        Me.lblAppNames.Size = New System.Drawing.Size(242, 13)
        Me.lblAppNames.TabIndex = 18
        Me.lblAppNames.Text = "&Appellation to use"
        '
        'lblPeriodicityToUse
        '
        Me.lblPeriodicityToUse.Enabled = False
        Me.lblPeriodicityToUse.Location = New System.Drawing.Point(9, 88)
        Me.lblPeriodicityToUse.Name = "lblPeriodicityToUse"
        Me.lblPeriodicityToUse.Size = New System.Drawing.Size(136, 12)
        Me.lblPeriodicityToUse.TabIndex = 11
        Me.lblPeriodicityToUse.Text = "Periodicity to use"
        Me.lblPeriodicityToUse.Visible = False
        '
        'lblGraph
        '
        Me.lblGraph.Location = New System.Drawing.Point(9, 136)
        Me.lblGraph.Name = "lblGraph"
        Me.lblGraph.Size = New System.Drawing.Size(136, 16)
        Me.lblGraph.TabIndex = 13
        Me.lblGraph.Text = "One pie for each value of"
        '
        'lblShowwithGraph
        '
        Me.lblShowwithGraph.Location = New System.Drawing.Point(9, 189)
        Me.lblShowwithGraph.Name = "lblShowwithGraph"
        Me.lblShowwithGraph.Size = New System.Drawing.Size(104, 16)
        Me.lblShowwithGraph.TabIndex = 13
        Me.lblShowwithGraph.Text = "Value in each pie is"
        '
        'lblShowGraphwithVal
        '
        Me.lblShowGraphwithVal.Location = New System.Drawing.Point(-112, 241)
        Me.lblShowGraphwithVal.Name = "lblShowGraphwithVal"
        Me.lblShowGraphwithVal.Size = New System.Drawing.Size(184, 12)
        Me.lblShowGraphwithVal.TabIndex = 20
        Me.lblShowGraphwithVal.Text = "Label for graph"
        Me.lblShowGraphwithVal.Visible = False
        '
        'DlgCRRG23CPartI
        '
        Me.Controls.Add(Me.TabControlExt2)
        Me.Frame = True
        Me.Name = "DlgCRRG23CPartI"
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.pbxOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
