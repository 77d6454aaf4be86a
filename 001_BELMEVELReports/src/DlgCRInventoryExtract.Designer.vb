<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRInventoryExtract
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
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
      Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
      Me.Label2 = New System.Windows.Forms.Label
      Me.chkDetailed = New Landevel.UI.XpCheckBox
      Me.chkExpandToAllLevel = New Landevel.UI.XpCheckBox
      Me.cboVchType = New BELMEVEL.UI.Controls.AutoCompleteCombo
      CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TabControlExt2.SuspendLayout()
      Me.TabPageExt1.SuspendLayout()
      Me.SuspendLayout()
      '
      'btnCancel
      '
      Me.btnCancel.CausesValidation = False
      '
      'btnOK
      '
      Me.btnOK.CausesValidation = False
      '
      'cmdApply
      '
      Me.cmdApply.CausesValidation = False
      '
      'TabControlExt2
      '
      Me.TabControlExt2.Alignment = System.Windows.Forms.TabAlignment.Left
      Me.TabControlExt2.Appearance = Syncfusion.Windows.Forms.Tools.TabAppearance.StandardShort
      Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(424, 440)
      Me.TabControlExt2.BorderStyle = Syncfusion.Windows.Forms.Tools.TabBorderStyle.Word2002
      Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
      Me.TabControlExt2.Location = New System.Drawing.Point(8, 8)
      Me.TabControlExt2.MeasureBeforeTouchScale = 96.0!
      Me.TabControlExt2.Name = "TabControlExt2"
      Me.TabControlExt2.ShowFocusRect = True
      Me.TabControlExt2.Size = New System.Drawing.Size(424, 440)
      Me.TabControlExt2.TabGap = 3
      Me.TabControlExt2.TabIndex = 10
      Me.TabControlExt2.TabPanelPadding = New System.Windows.Forms.Padding(3, 2, 3, 3)
      Me.TabControlExt2.ThemesEnabled = False
      '
      'TabPageExt1
      '
      Me.TabPageExt1.Controls.Add(Me.cboVchType)
      Me.TabPageExt1.Controls.Add(Me.Label2)
      Me.TabPageExt1.Controls.Add(Me.chkDetailed)
      Me.TabPageExt1.Controls.Add(Me.chkExpandToAllLevel)
      Me.TabPageExt1.Enabled = False
      Me.TabPageExt1.Image = Global.BELMEVEL.Reports.My.Resources.Resources.Check_Reports_Customize_PickList
      Me.TabPageExt1.ImageTransparentColor = System.Drawing.Color.Transparent
      Me.TabPageExt1.Location = New System.Drawing.Point(137, 1)
      Me.TabPageExt1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
      Me.TabPageExt1.MinimumSize = New System.Drawing.Size(0, 12)
      Me.TabPageExt1.Name = "TabPageExt1"
      Me.TabPageExt1.Padding = New System.Windows.Forms.Padding(2)
      Me.TabPageExt1.ShowCloseButton = True
      Me.TabPageExt1.Size = New System.Drawing.Size(286, 438)
      Me.TabPageExt1.TabIndex = 1
      Me.TabPageExt1.Text = "Inventory Extract by Restriction"
      Me.TabPageExt1.ThemesEnabled = True
      '
      'Label2
      '
      Me.Label2.BackColor = System.Drawing.Color.Transparent
      Me.Label2.Location = New System.Drawing.Point(-1, 151)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(265, 16)
      Me.Label2.TabIndex = 35
      Me.Label2.Text = "Vouchers Type"
      '
      'chkDetailed
      '
      Me.chkDetailed.Appearance = System.Windows.Forms.Appearance.Button
      Me.chkDetailed.BackColor = System.Drawing.SystemColors.Control
      Me.chkDetailed.Cursor = System.Windows.Forms.Cursors.Default
      Me.chkDetailed.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkDetailed.Location = New System.Drawing.Point(7, 12)
      Me.chkDetailed.Name = "chkDetailed"
      Me.chkDetailed.Size = New System.Drawing.Size(266, 29)
      Me.chkDetailed.TabIndex = 57
      Me.chkDetailed.Text = "Detailed"
      Me.chkDetailed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'chkExpandToAllLevel
      '
      Me.chkExpandToAllLevel.Appearance = System.Windows.Forms.Appearance.Button
      Me.chkExpandToAllLevel.BackColor = System.Drawing.SystemColors.Control
      Me.chkExpandToAllLevel.Cursor = System.Windows.Forms.Cursors.Default
      Me.chkExpandToAllLevel.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkExpandToAllLevel.Location = New System.Drawing.Point(7, 50)
      Me.chkExpandToAllLevel.Name = "chkExpandToAllLevel"
      Me.chkExpandToAllLevel.Size = New System.Drawing.Size(266, 29)
      Me.chkExpandToAllLevel.TabIndex = 58
      Me.chkExpandToAllLevel.Text = "Expand to all level"
      Me.chkExpandToAllLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
      '
      'cboVchType
      '
      Me.cboVchType.Location = New System.Drawing.Point(-1, 167)
      Me.cboVchType.Name = "cboVchType"
      Me.cboVchType.Size = New System.Drawing.Size(257, 22)
      Me.cboVchType.TabIndex = 36
      '
      'DlgCRInventoryExtract
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.ClientSize = New System.Drawing.Size(440, 504)
      Me.Controls.Add(Me.TabControlExt2)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.Name = "DlgCRInventoryExtract"
      Me.Text = "Customize - Inventory Extract by Restriction"
      Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
      CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TabControlExt2.ResumeLayout(False)
      Me.TabPageExt1.ResumeLayout(False)
      Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents chkDetailed As Landevel.UI.XpCheckBox
    Public WithEvents chkExpandToAllLevel As Landevel.UI.XpCheckBox
    Friend WithEvents cboVchType As BELMEVEL.UI.Controls.AutoCompleteCombo
End Class
