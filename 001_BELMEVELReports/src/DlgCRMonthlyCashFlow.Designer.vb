<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgCRMonthlyCashFlow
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
  Public WithEvents chkAverage As Landevel.UI.XpCheckBox
  Friend WithEvents cboPeriodicity As BELMEVEL.UI.Controls.AutoCompleteCombo
  Private WithEvents Label1 As System.Windows.Forms.Label
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgCRMonthlyCashFlow))
    Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
    Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
    Me.chkAverage = New Landevel.UI.XpCheckBox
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
    Me.TabControlExt2.Size = New System.Drawing.Size(400, 120)
    '
    'TabPageExt1
    '
    Me.TabPageExt1.AccessibleDescription = Nothing
    Me.TabPageExt1.AccessibleName = Nothing
    Me.TabPageExt1.Controls.Add(Me.chkAverage)
    Me.TabPageExt1.Controls.Add(Me.cboPeriodicity)
    Me.TabPageExt1.Controls.Add(Me.Label1)
    Me.TabPageExt1.Image = Nothing
    Me.TabPageExt1.ImageSize = New System.Drawing.Size(16, 16)
    Me.TabPageExt1.Location = New System.Drawing.Point(1, 22)
    Me.TabPageExt1.Name = "TabPageExt1"
    Me.TabPageExt1.ShowCloseButton = True
    Me.TabPageExt1.ShowToolTip = True
    Me.TabPageExt1.Size = New System.Drawing.Size(398, 97)
    '
    'chkAverage
    '
    Me.chkAverage.BackColor = System.Drawing.Color.Transparent
    Me.chkAverage.Bg1 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkAverage.Bg2 = System.Drawing.Color.LightGoldenrodYellow
    Me.chkAverage.Checked = True
    Me.chkAverage.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkAverage.CornerRadius = 7
    Me.chkAverage.Location = New System.Drawing.Point(107, 35)
    Me.chkAverage.Name = "chkAverage"
    Me.chkAverage.Shadow = True
    Me.chkAverage.Size = New System.Drawing.Size(231, 18)
    Me.chkAverage.TabIndex = 148
    Me.chkAverage.Text = "Average Daily Balance"
    Me.chkAverage.UseVisualStyleBackColor = False
    '
    'cboPeriodicity
    '
    Me.cboPeriodicity.Items.AddRange(New Object() {"None", "Monthly", "Quarterly"})
    Me.cboPeriodicity.Location = New System.Drawing.Point(107, 9)
    Me.cboPeriodicity.Name = "cboPeriodicity"
    Me.cboPeriodicity.Size = New System.Drawing.Size(227, 21)
    Me.cboPeriodicity.TabIndex = 15
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(8, 11)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(93, 18)
    Me.Label1.TabIndex = 13
    Me.Label1.Text = "Periodicity"
    '
    'DlgCRMonthlyCashFlow
    '
    Me.AccessibleName = Nothing
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.Controls.Add(Me.TabControlExt2)
    Me.Icon = Nothing
    Me.Name = "DlgCRMonthlyCashFlow"
    Me.Size = New System.Drawing.Size(400, 150)
    Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
    Me.TabControlExt2.ResumeLayout(False)
    Me.TabPageExt1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
