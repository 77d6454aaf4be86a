<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRSerialNumberDetails
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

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
    Private WithEvents cboSerialNo As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblStockItem As System.Windows.Forms.Label
    Private WithEvents cboStockItem As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents CheckBox2 As Landevel.UI.XpCheckBox
    Friend WithEvents CheckBox1 As Landevel.UI.XpCheckBox
    Friend WithEvents chkWarrantyDetails As Landevel.UI.XpCheckBox
    Private WithEvents lblSerialNo As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.lblSerialNo = New System.Windows.Forms.Label
        Me.lblStockItem = New System.Windows.Forms.Label
        Me.cboSerialNo = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.cboStockItem = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.chkWarrantyDetails = New Landevel.UI.XpCheckBox
        Me.CheckBox2 = New Landevel.UI.XpCheckBox
        Me.CheckBox1 = New Landevel.UI.XpCheckBox
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.ActiveSeparatorColor = System.Drawing.Color.LightSlateGray
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.InActiveBorderColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.TabControlExt2.Location = New System.Drawing.Point(11, 28)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedTabBorderColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.TabControlExt2.Size = New System.Drawing.Size(378, 114)
        Me.TabControlExt2.TabBorderColor = System.Drawing.Color.FromArgb(CType(CType(134, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.TabControlExt2.TabIndex = 4
        '
        'TabPageExt1
        '
        Me.TabPageExt1.AutoScroll = True
        Me.TabPageExt1.BackColor = System.Drawing.Color.Transparent
        Me.TabPageExt1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.TabPageExt1.Controls.Add(Me.lblSerialNo)
        Me.TabPageExt1.Controls.Add(Me.lblStockItem)
        Me.TabPageExt1.Controls.Add(Me.cboSerialNo)
        Me.TabPageExt1.Controls.Add(Me.cboStockItem)
        Me.TabPageExt1.Controls.Add(Me.chkWarrantyDetails)
        Me.TabPageExt1.Controls.Add(Me.CheckBox2)
        Me.TabPageExt1.Controls.Add(Me.CheckBox1)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 25)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(376, 88)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.TabPageAutoScroll = True
        Me.TabPageExt1.Text = "Display Options"
        '
        'lblSerialNo
        '
        Me.lblSerialNo.BackColor = System.Drawing.Color.Transparent
        Me.lblSerialNo.Location = New System.Drawing.Point(12, 37)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.Size = New System.Drawing.Size(75, 16)
        Me.lblSerialNo.TabIndex = 12
        Me.lblSerialNo.Text = "Serial Number"
        '
        'lblStockItem
        '
        Me.lblStockItem.BackColor = System.Drawing.Color.Transparent
        Me.lblStockItem.Location = New System.Drawing.Point(12, 13)
        Me.lblStockItem.Name = "lblStockItem"
        Me.lblStockItem.Size = New System.Drawing.Size(75, 16)
        Me.lblStockItem.TabIndex = 11
        Me.lblStockItem.Text = "Stock Item"
        '
        'cboSerialNo
        '
        Me.cboSerialNo.DefaultItem.Value = "Item1"
        Me.cboSerialNo.DropDownHeight = 200
        Me.cboSerialNo.DropDownItems.Add("Item1")
        Me.cboSerialNo.DropDownItems.Add("Item2")
        Me.cboSerialNo.DropDownItems.Add("Item3")
        Me.cboSerialNo.Location = New System.Drawing.Point(96, 34)
        Me.cboSerialNo.Name = "cboSerialNo"
        Me.cboSerialNo.Size = New System.Drawing.Size(180, 21)
        Me.cboSerialNo.TabIndex = 10
        '
        'cboStockItem
        '
        Me.cboStockItem.DefaultItem.Value = "Item1"
        Me.cboStockItem.DropDownHeight = 200
        Me.cboStockItem.DropDownItems.Add("Item1")
        Me.cboStockItem.DropDownItems.Add("Item2")
        Me.cboStockItem.DropDownItems.Add("Item3")
        Me.cboStockItem.Location = New System.Drawing.Point(96, 10)
        Me.cboStockItem.Name = "cboStockItem"
        Me.cboStockItem.Size = New System.Drawing.Size(180, 21)
        Me.cboStockItem.TabIndex = 3
        '
        'chkWarrantyDetails
        '
        Me.chkWarrantyDetails.Checked = True
        Me.chkWarrantyDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarrantyDetails.Location = New System.Drawing.Point(225, 59)
        Me.chkWarrantyDetails.Name = "chkWarrantyDetails"
        Me.chkWarrantyDetails.Size = New System.Drawing.Size(101, 17)
        Me.chkWarrantyDetails.TabIndex = 2
        Me.chkWarrantyDetails.Text = "Warranty Details"
        '
        'CheckBox2
        '
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(149, 59)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox2.TabIndex = 1
        Me.CheckBox2.Text = "Godown"
        '
        'CheckBox1
        '
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(12, 59)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(144, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Narration/Description"
        '
        'DlgCRSerialNumberDetails
        '
        Me.AccessibleName = "Customize Serial Number Details Report"
        Me.ClientSize = New System.Drawing.Size(400, 148)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRSerialNumberDetails"
        Me.Text = "Customize Serial Number Details Report"
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
