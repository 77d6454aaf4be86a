Partial Class DlgCRStockQuery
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

    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents chkShowAliasesofItem As Landevel.UI.XpCheckBox
    Public WithEvents chkShowRemarks As Landevel.UI.XpCheckBox
    Public WithEvents chkShowItemOfSameGroup As Landevel.UI.XpCheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents cboStockItem As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents cboAppStkItemName As BELMEVEL.UI.Controls.AutoCompleteCombo

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DlgCRStockQuery))
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkShowAliasesofItem = New Landevel.UI.XpCheckBox
        Me.chkShowRemarks = New Landevel.UI.XpCheckBox
        Me.chkShowItemOfSameGroup = New Landevel.UI.XpCheckBox
        Me.cboAppStkItemName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboAppName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboStockItem = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.Helper.SetHelpKeyword(Me.TabControlExt2, "")
        Me.Helper.SetHelpString(Me.TabControlExt2, "")
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedIndex = 1
        Me.TabControlExt2.Size = New System.Drawing.Size(408, 302)
        Me.TabControlExt2.TabIndex = 27
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkShowAliasesofItem)
        Me.TabPageExt1.Controls.Add(Me.chkShowRemarks)
        Me.TabPageExt1.Controls.Add(Me.chkShowItemOfSameGroup)
        Me.TabPageExt1.Controls.Add(Me.cboAppStkItemName)
        Me.TabPageExt1.Controls.Add(Me.cboAppName)
        Me.TabPageExt1.Controls.Add(Me.cboStockItem)
        Me.TabPageExt1.Controls.Add(Me.Label6)
        Me.TabPageExt1.Controls.Add(Me.Label5)
        Me.TabPageExt1.Controls.Add(Me.Label4)
        Me.Helper.SetHelpKeyword(Me.TabPageExt1, "")
        Me.Helper.SetHelpString(Me.TabPageExt1, "")
        Me.TabPageExt1.Location = New System.Drawing.Point(4, 26)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(400, 272)
        Me.TabPageExt1.TabIndex = 8
        Me.TabPageExt1.TabItemSize = New System.Drawing.SizeF(81.0!, 22.0!)
        Me.TabPageExt1.Text = " << Location >> "
        '
        'chkShowAliasesofItem
        '
        Me.chkShowAliasesofItem.ForeColor = System.Drawing.Color.Blue
        Me.chkShowAliasesofItem.Location = New System.Drawing.Point(8, 144)
        Me.chkShowAliasesofItem.Name = "chkShowAliasesofItem"
        Me.chkShowAliasesofItem.Size = New System.Drawing.Size(224, 24)
        Me.chkShowAliasesofItem.TabIndex = 31
        Me.chkShowAliasesofItem.Text = "Show Aliases of Stock Item"
        '
        'chkShowRemarks
        '
        Me.chkShowRemarks.ForeColor = System.Drawing.Color.Blue
        Me.chkShowRemarks.Location = New System.Drawing.Point(8, 176)
        Me.chkShowRemarks.Name = "chkShowRemarks"
        Me.chkShowRemarks.Size = New System.Drawing.Size(224, 24)
        Me.chkShowRemarks.TabIndex = 32
        Me.chkShowRemarks.Text = "Show Remarks / Note"
        '
        'chkShowItemOfSameGroup
        '
        Me.chkShowItemOfSameGroup.ForeColor = System.Drawing.Color.Blue
        Me.chkShowItemOfSameGroup.Location = New System.Drawing.Point(8, 112)
        Me.chkShowItemOfSameGroup.Name = "chkShowItemOfSameGroup"
        Me.chkShowItemOfSameGroup.Size = New System.Drawing.Size(237, 24)
        Me.chkShowItemOfSameGroup.TabIndex = 10
        Me.chkShowItemOfSameGroup.Text = "Show Stock Items of Same Group"
        '
        'cboAppStkItemName
        '
        Me.cboAppStkItemName.AutoCompleteCombo = True
        Me.cboAppStkItemName.CaseSensitive = False
        Me.cboAppStkItemName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboAppStkItemName.FormattingEnabled = True
        Me.cboAppStkItemName.Location = New System.Drawing.Point(8, 80)
        Me.cboAppStkItemName.Name = "cboAppStkItemName"
        Me.cboAppStkItemName.PreviousSelectedIndex = -1
        Me.cboAppStkItemName.Size = New System.Drawing.Size(325, 21)
        Me.cboAppStkItemName.TabIndex = 27
        '
        'cboAppName
        '
        Me.cboAppName.AutoCompleteCombo = True
        Me.cboAppName.CaseSensitive = False
        Me.cboAppName.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboAppName.FormattingEnabled = True
        Me.cboAppName.Location = New System.Drawing.Point(8, 40)
        Me.cboAppName.Name = "cboAppName"
        Me.cboAppName.PreviousSelectedIndex = -1
        Me.cboAppName.Size = New System.Drawing.Size(325, 21)
        Me.cboAppName.TabIndex = 26
        '
        'cboStockItem
        '
        Me.cboStockItem.AutoCompleteCombo = True
        Me.cboStockItem.CaseSensitive = False
        Me.cboStockItem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboStockItem.FormattingEnabled = True
        Me.cboStockItem.Location = New System.Drawing.Point(8, 8)
        Me.cboStockItem.Name = "cboStockItem"
        Me.cboStockItem.PreviousSelectedIndex = -1
        Me.cboStockItem.Size = New System.Drawing.Size(325, 21)
        Me.cboStockItem.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Stock Item in Application"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Account in Application"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, -8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 23
        '
        'DlgCRStockQuery
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(410, 337)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Helper.SetHelpKeyword(Me, "")
        Me.Helper.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DlgCRStockQuery"
        Me.Helper.SetShowHelp(Me, True)
        Me.Text = "Stock Query Setting"
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
