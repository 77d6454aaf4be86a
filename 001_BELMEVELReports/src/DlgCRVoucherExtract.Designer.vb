Partial Class DlgCRVoucherExtract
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents chkExpandToAllLevel As Landevel.UI.XpCheckBox
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Friend WithEvents cboVchType As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents ChkExtract As Landevel.UI.XpCheckBox
    Friend WithEvents ChkColumnarRegister As Landevel.UI.XpCheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.ChkExtract = New Landevel.UI.XpCheckBox
        Me.ChkColumnarRegister = New Landevel.UI.XpCheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkExpandToAllLevel = New Landevel.UI.XpCheckBox
        Me.chkDetailed = New Landevel.UI.XpCheckBox
        Me.cboVchType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SeparatorColor = System.Drawing.Color.White
        Me.TabControlExt2.Size = New System.Drawing.Size(0, 0)
        Me.Controls.Add(Me.TabControlExt2)
        Me.TabControlExt2.TabIndex = 105
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.ChkExtract)
        Me.TabPageExt1.Controls.Add(Me.ChkColumnarRegister)
        Me.TabPageExt1.Controls.Add(Me.Label2)
        Me.TabPageExt1.Controls.Add(Me.chkExpandToAllLevel)
        Me.TabPageExt1.Controls.Add(Me.chkDetailed)
        Me.TabPageExt1.Controls.Add(Me.cboVchType)
        Me.TabPageExt1.ImageIndex = 1
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 24)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(-2, -26)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Report Options"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'ChkExtract
        '
        Me.ChkExtract.BackColor = System.Drawing.Color.Transparent
        Me.ChkExtract.CheckValue = System.Windows.Forms.CheckState.Unchecked
        Me.ChkExtract.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkExtract.Location = New System.Drawing.Point(24, 128)
        Me.ChkExtract.Name = "ChkExtract"
        Me.ChkExtract.Size = New System.Drawing.Size(152, 16)
        Me.ChkExtract.TabIndex = 5
        Me.ChkExtract.Text = "Simple"
        Me.ChkExtract.ThreeState = True
        '
        'ChkColumnarRegister
        '
        Me.ChkColumnarRegister.BackColor = System.Drawing.Color.Transparent
        Me.ChkColumnarRegister.CheckValue = System.Windows.Forms.CheckState.Unchecked
        Me.ChkColumnarRegister.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChkColumnarRegister.Location = New System.Drawing.Point(24, 184)
        Me.ChkColumnarRegister.Name = "ChkColumnarRegister"
        Me.ChkColumnarRegister.Size = New System.Drawing.Size(152, 16)
        Me.ChkColumnarRegister.TabIndex = 6
        Me.ChkColumnarRegister.Text = "Columnar Register"
        Me.ChkColumnarRegister.ThreeState = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Voucher Type : "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkExpandToAllLevel
        '
        Me.chkExpandToAllLevel.BackColor = System.Drawing.Color.Transparent
        Me.chkExpandToAllLevel.CheckValue = System.Windows.Forms.CheckState.Unchecked
        Me.chkExpandToAllLevel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkExpandToAllLevel.Location = New System.Drawing.Point(24, 208)
        Me.chkExpandToAllLevel.Name = "chkExpandToAllLevel"
        Me.chkExpandToAllLevel.Size = New System.Drawing.Size(152, 16)
        Me.chkExpandToAllLevel.TabIndex = 7
        Me.chkExpandToAllLevel.Text = "Expand To All Level"
        Me.chkExpandToAllLevel.ThreeState = True
        '
        'chkDetailed
        '
        Me.chkDetailed.BackColor = System.Drawing.Color.Transparent
        Me.chkDetailed.CheckValue = System.Windows.Forms.CheckState.Unchecked
        Me.chkDetailed.Enabled = False
        Me.chkDetailed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkDetailed.Location = New System.Drawing.Point(24, 232)
        Me.chkDetailed.Name = "chkDetailed"
        Me.chkDetailed.Size = New System.Drawing.Size(152, 16)
        Me.chkDetailed.TabIndex = 8
        Me.chkDetailed.Text = "Detailed"
        Me.chkDetailed.ThreeState = True
        '
        'cboVchType
        '
        Me.cboVchType.DisplayMember = "label"
        Me.cboVchType.Location = New System.Drawing.Point(160, 16)
        Me.cboVchType.MaxDropDownItems = 4
        Me.cboVchType.Name = "cboVchType"
        Me.cboVchType.OnChangeSet = True
        Me.cboVchType.Size = New System.Drawing.Size(136, 21)
        Me.cboVchType.TabIndex = 1
        Me.cboVchType.TabOnEnter = True
        Me.cboVchType.ValueMember = "ID"
        '
        'DlgCRVoucherExtract
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(238, 256)
        Me.Name = "DlgCRVoucherExtract"
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
