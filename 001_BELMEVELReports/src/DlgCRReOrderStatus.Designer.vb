Partial Class DlgCRReOrderStatus
    Inherits BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents cboGroups As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboBrands As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents rdoBrand As Landevel.UI.XpRadioButton
    Friend WithEvents rdoStockGroup As Landevel.UI.XpRadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkReorderOnly As Landevel.UI.XpCheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.cboGroups = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboBrands = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.rdoBrand = New Landevel.UI.XpRadioButton
        Me.rdoStockGroup = New Landevel.UI.XpRadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkReorderOnly = New Landevel.UI.XpCheckBox
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BaseDlgReportCustomize
        '
        Me.BaseButtonsRightMargin = 10
        Me.ClientSize = New System.Drawing.Size(291, 336)
        Me.Name = "DlgCRReOrderStatus"
        Me.baseExpandPanel.SetShowChecked(Me, True)
        Me.baseExpandPanel.SetShowExpandCollapse(Me, Syncfusion.Windows.Forms.Tools.ExpandButtonVisible.All)
        Me.baseExpandPanel.SetTabIndex(Me, 0)
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(291, 336)
        Me.TabControlExt2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.baseExpandPanel.SetEnableMyControl(Me.TabControlExt2, True)
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 32)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(291, 336)
        Me.TabControlExt2.TabIndex = 0
        Me.TabControlExt2.Text = "TabControlExt2"
        '
        'TabPageExt1
        '
        Me.TabPageExt1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageExt1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageExt1.Controls.Add(Me.cboGroups)
        Me.TabPageExt1.Controls.Add(Me.cboBrands)
        Me.TabPageExt1.Controls.Add(Me.rdoBrand)
        Me.TabPageExt1.Controls.Add(Me.rdoStockGroup)
        Me.TabPageExt1.Controls.Add(Me.Label1)
        Me.TabPageExt1.Controls.Add(Me.chkReorderOnly)
        Me.baseExpandPanel.SetEnableMyControl(Me.TabPageExt1, True)
        Me.TabPageExt1.ForeColor = System.Drawing.Color.Black
        Me.TabPageExt1.Location = New System.Drawing.Point(0, 24)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(291, 312)
        Me.TabPageExt1.TabIndex = 1
        Me.TabPageExt1.Text = "Fields"
        '
        'cboGroups
        '
        Me.cboGroups.Location = New System.Drawing.Point(24, 96)
        Me.cboGroups.MaxDownItem = 10
        Me.cboGroups.Name = "cboGroups"
        Me.cboGroups.Size = New System.Drawing.Size(240, 21)
        Me.cboGroups.TabIndex = 17
        Me.cboGroups.WatermarkEnabled = True
        Me.cboGroups.WatermarkText = "Select a value"
        '
        'cboBrands
        '
        Me.cboBrands.Location = New System.Drawing.Point(24, 48)
        Me.cboBrands.MaxDownItem = 10
        Me.cboBrands.Name = "cboBrands"
        Me.cboBrands.Size = New System.Drawing.Size(240, 21)
        Me.cboBrands.TabIndex = 17
        Me.cboBrands.WatermarkEnabled = True
        Me.cboBrands.WatermarkText = "Select a value"
        '
        'rdoBrand
        '
        Me.rdoBrand.Checked = True
        Me.rdoBrand.Location = New System.Drawing.Point(9, 28)
        Me.rdoBrand.Name = "rdoBrand"
        Me.rdoBrand.RadioGroupName = "selection"
        Me.rdoBrand.Size = New System.Drawing.Size(88, 16)
        Me.rdoBrand.TabIndex = 16
        Me.rdoBrand.Text = "Stock item name"
        Me.rdoBrand.TextBackFocus = System.Drawing.SystemColors.Window
        '
        'rdoStockGroup
        '
        Me.rdoStockGroup.Location = New System.Drawing.Point(9, 76)
        Me.rdoStockGroup.Name = "rdoStockGroup"
        Me.rdoStockGroup.RadioGroupName = "selection"
        Me.rdoStockGroup.Size = New System.Drawing.Size(136, 16)
        Me.rdoStockGroup.TabIndex = 16
        Me.rdoStockGroup.Text = "Stock Group"
        Me.rdoStockGroup.TextBackFocus = System.Drawing.SystemColors.Window
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 9)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "&Group by"
        '
        'chkReorderOnly
        '
        Me.chkReorderOnly.Checked = True
        Me.chkReorderOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReorderOnly.Location = New System.Drawing.Point(8, 144)
        Me.chkReorderOnly.Name = "chkReorderOnly"
        Me.chkReorderOnly.Size = New System.Drawing.Size(152, 16)
        Me.chkReorderOnly.TabIndex = 6
        Me.chkReorderOnly.Text = "Reorderable items only ? "
        Me.chkReorderOnly.TextBackFocus = System.Drawing.SystemColors.Window
        '
        'DlgCRReOrderStatus
        '
        Me.Controls.Add(Me.TabControlExt2)
        Me.Frame = True
        Me.Name = "DlgCRReOrderStatus"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
