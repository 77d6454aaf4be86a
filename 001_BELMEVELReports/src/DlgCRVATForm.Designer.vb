Partial Class DlgCRVATForm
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
    Public WithEvents chkRefundClaimed As Landevel.UI.XpCheckBox
    Public WithEvents chkTaxAdjustedUnderCST As Landevel.UI.XpCheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkRefundClaimed = New Landevel.UI.XpCheckBox
        Me.chkTaxAdjustedUnderCST = New Landevel.UI.XpCheckBox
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
        Me.TabControlExt2.TabIndex = 105
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkRefundClaimed)
        Me.TabPageExt1.Controls.Add(Me.chkTaxAdjustedUnderCST)
        Me.TabPageExt1.ImageIndex = 1
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 24)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(-2, -26)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Report Options"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'chkRefundClaimed
        '
        Me.chkRefundClaimed.BackColor = System.Drawing.Color.Transparent
        Me.chkRefundClaimed.CheckValue = System.Windows.Forms.CheckState.Unchecked
        Me.chkRefundClaimed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkRefundClaimed.Location = New System.Drawing.Point(24, 160)
        Me.chkRefundClaimed.Name = "chkRefundClaimed"
        Me.chkRefundClaimed.Size = New System.Drawing.Size(168, 16)
        Me.chkRefundClaimed.TabIndex = 34
        Me.chkRefundClaimed.Text = "Detailed Q2"
        Me.chkRefundClaimed.ThreeState = True
        '
        'chkTaxAdjustedUnderCST
        '
        Me.chkTaxAdjustedUnderCST.BackColor = System.Drawing.Color.Transparent
        Me.chkTaxAdjustedUnderCST.CheckValue = System.Windows.Forms.CheckState.Unchecked
        Me.chkTaxAdjustedUnderCST.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkTaxAdjustedUnderCST.Location = New System.Drawing.Point(24, 184)
        Me.chkTaxAdjustedUnderCST.Name = "chkTaxAdjustedUnderCST"
        Me.chkTaxAdjustedUnderCST.Size = New System.Drawing.Size(168, 16)
        Me.chkTaxAdjustedUnderCST.TabIndex = 35
        Me.chkTaxAdjustedUnderCST.Text = "Detailed Q3"
        Me.chkTaxAdjustedUnderCST.ThreeState = True
        '
        'DlgCRVATForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(238, 256)
        Me.Name = "DlgCRVATForm"
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
