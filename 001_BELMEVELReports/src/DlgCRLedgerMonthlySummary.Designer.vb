<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRLedgerMonthlySummary
  Inherits BELMEVEL.Reports.BaseDlgReportCustomize

  'UserControl overrides dispose to clean up the component list.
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
  Public WithEvents chkHighLow As Landevel.UI.XpCheckBox
  Public WithEvents chkPercent As Landevel.UI.XpCheckBox
  Public WithEvents chkCloseBal As Landevel.UI.XpCheckBox
  Public WithEvents chkNettTrans As Landevel.UI.XpCheckBox
  Public WithEvents chkAverage As Landevel.UI.XpCheckBox
  Public WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents CboLedgerName As BELMEVEL.UI.Controls.AutoCompleteCombo
  Friend WithEvents cboPeriodicity As BELMEVEL.UI.Controls.AutoCompleteCombo
  Public WithEvents Label1 As System.Windows.Forms.Label
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCRLedgerMonthlySummary))
    Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
    Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
    Me.chkHighLow = New Landevel.UI.XpCheckBox
    Me.chkPercent = New Landevel.UI.XpCheckBox
    Me.chkCloseBal = New Landevel.UI.XpCheckBox
    Me.chkNettTrans = New Landevel.UI.XpCheckBox
    Me.chkAverage = New Landevel.UI.XpCheckBox
    Me.Label4 = New System.Windows.Forms.Label
    Me.CboLedgerName = New BELMEVEL.UI.Controls.AutoCompleteCombo
    Me.cboPeriodicity = New BELMEVEL.UI.Controls.AutoCompleteCombo
    Me.Label1 = New System.Windows.Forms.Label
    Me.TabControlExt2.SuspendLayout()
    Me.TabPageExt1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TabControlExt2
    '
    Me.TabControlExt2.AccessibleDescription = Nothing
    Me.TabControlExt2.AccessibleName = Nothing
    Me.TabControlExt2.BackImage = Nothing
    Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
    Me.TabControlExt2.ShowSeparator = True
    Me.TabControlExt2.Size = New System.Drawing.Size(400, 322)
    '
    'TabPageExt1
    '
    Me.TabPageExt1.AccessibleDescription = Nothing
    Me.TabPageExt1.AccessibleName = Nothing
    Me.TabPageExt1.Controls.Add(Me.chkHighLow)
    Me.TabPageExt1.Controls.Add(Me.chkPercent)
    Me.TabPageExt1.Controls.Add(Me.chkCloseBal)
    Me.TabPageExt1.Controls.Add(Me.chkNettTrans)
    Me.TabPageExt1.Controls.Add(Me.chkAverage)
    Me.TabPageExt1.Controls.Add(Me.Label4)
    Me.TabPageExt1.Controls.Add(Me.CboLedgerName)
    Me.TabPageExt1.Controls.Add(Me.cboPeriodicity)
    Me.TabPageExt1.Controls.Add(Me.Label1)
    Me.TabPageExt1.Image = Nothing
    Me.TabPageExt1.ImageSize = New System.Drawing.Size(16, 16)
    Me.TabPageExt1.Location = New System.Drawing.Point(1, 22)
    Me.TabPageExt1.Name = "TabPageExt1"
    Me.TabPageExt1.ShowCloseButton = True
    Me.TabPageExt1.ShowToolTip = True
    Me.TabPageExt1.Size = New System.Drawing.Size(398, 299)
    '
    'chkHighLow
    '
    Me.chkHighLow.BackColor = System.Drawing.Color.Transparent
    Me.chkHighLow.Bg1 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkHighLow.Bg2 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkHighLow.Checked = True
    Me.chkHighLow.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkHighLow.CornerRadius = 7
    Me.chkHighLow.Location = New System.Drawing.Point(107, 226)
    Me.chkHighLow.Name = "chkHighLow"
    Me.chkHighLow.Shadow = True
    Me.chkHighLow.Size = New System.Drawing.Size(231, 18)
    Me.chkHighLow.TabIndex = 152
    Me.chkHighLow.Text = "Highest and Lowest Days"
    Me.chkHighLow.UseVisualStyleBackColor = False
    '
    'chkPercent
    '
    Me.chkPercent.BackColor = System.Drawing.Color.Transparent
    Me.chkPercent.Bg1 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkPercent.Bg2 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkPercent.Checked = True
    Me.chkPercent.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkPercent.CornerRadius = 7
    Me.chkPercent.Location = New System.Drawing.Point(107, 202)
    Me.chkPercent.Name = "chkPercent"
    Me.chkPercent.Shadow = True
    Me.chkPercent.Size = New System.Drawing.Size(231, 18)
    Me.chkPercent.TabIndex = 151
    Me.chkPercent.Text = "Percentage of Difference"
    Me.chkPercent.UseVisualStyleBackColor = False
    '
    'chkCloseBal
    '
    Me.chkCloseBal.BackColor = System.Drawing.Color.Transparent
    Me.chkCloseBal.Bg1 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkCloseBal.Bg2 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkCloseBal.Checked = True
    Me.chkCloseBal.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkCloseBal.CornerRadius = 7
    Me.chkCloseBal.Location = New System.Drawing.Point(107, 133)
    Me.chkCloseBal.Name = "chkCloseBal"
    Me.chkCloseBal.Shadow = True
    Me.chkCloseBal.Size = New System.Drawing.Size(231, 18)
    Me.chkCloseBal.TabIndex = 150
    Me.chkCloseBal.Text = "Closing Balance"
    Me.chkCloseBal.UseVisualStyleBackColor = False
    '
    'chkNettTrans
    '
    Me.chkNettTrans.BackColor = System.Drawing.Color.Transparent
    Me.chkNettTrans.Bg1 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkNettTrans.Bg2 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkNettTrans.Checked = True
    Me.chkNettTrans.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkNettTrans.CornerRadius = 7
    Me.chkNettTrans.Location = New System.Drawing.Point(107, 156)
    Me.chkNettTrans.Name = "chkNettTrans"
    Me.chkNettTrans.Shadow = True
    Me.chkNettTrans.Size = New System.Drawing.Size(231, 18)
    Me.chkNettTrans.TabIndex = 149
    Me.chkNettTrans.Text = "Nett Transactions"
    Me.chkNettTrans.UseVisualStyleBackColor = False
    '
    'chkAverage
    '
    Me.chkAverage.BackColor = System.Drawing.Color.Transparent
    Me.chkAverage.Bg1 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkAverage.Bg2 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkAverage.Checked = True
    Me.chkAverage.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkAverage.CornerRadius = 7
    Me.chkAverage.Location = New System.Drawing.Point(107, 179)
    Me.chkAverage.Name = "chkAverage"
    Me.chkAverage.Shadow = True
    Me.chkAverage.Size = New System.Drawing.Size(231, 18)
    Me.chkAverage.TabIndex = 148
    Me.chkAverage.Text = "Average Daily Balance"
    Me.chkAverage.UseVisualStyleBackColor = False
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(8, 12)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(92, 19)
    Me.Label4.TabIndex = 8
    Me.Label4.Text = "Ledger Name"
    '
    'CboLedgerName
    '
    Me.CboLedgerName.Items.AddRange(New Object() {"a", "b", "c"})
    Me.CboLedgerName.Location = New System.Drawing.Point(107, 10)
    Me.CboLedgerName.Name = "CboLedgerName"
    Me.CboLedgerName.Size = New System.Drawing.Size(227, 21)
    Me.CboLedgerName.TabIndex = 7
    '
    'cboPeriodicity
    '
    Me.cboPeriodicity.Items.AddRange(New Object() {"None", "Monthly", "Quarterly"})
    Me.cboPeriodicity.Location = New System.Drawing.Point(107, 103)
    Me.cboPeriodicity.Name = "cboPeriodicity"
    Me.cboPeriodicity.Size = New System.Drawing.Size(227, 21)
    Me.cboPeriodicity.TabIndex = 15
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(8, 105)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(93, 18)
    Me.Label1.TabIndex = 13
    Me.Label1.Text = "Periodicity"
    '
    'DlgCRLedgerMonthlySummary
    '
    Me.AccessibleName = Nothing
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.Controls.Add(Me.TabControlExt2)
    Me.Icon = Nothing
    Me.Name = "DlgCRLedgerMonthlySummary"
    Me.Size = New System.Drawing.Size(400, 352)
    Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
    Me.TabControlExt2.ResumeLayout(False)
    Me.TabPageExt1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
