Partial Public Class DlgCRCCMontlySummary

#Region "Dispose"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Control Declaration"
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Friend WithEvents chkCloseBal As Landevel.UI.XpCheckBox
    Friend WithEvents chkNettTrans As Landevel.UI.XpCheckBox
    Friend WithEvents chkAverage As Landevel.UI.XpCheckBox
    Friend WithEvents chkPercent As Landevel.UI.XpCheckBox
    Friend WithEvents CboCostCentre As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboPeriodicity As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents LblCostCentre As System.Windows.Forms.Label
#End Region

#Region " Windows Form Designer generated code "


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkCloseBal = New Landevel.UI.XpCheckBox
        Me.chkNettTrans = New Landevel.UI.XpCheckBox
        Me.chkAverage = New Landevel.UI.XpCheckBox
        Me.chkPercent = New Landevel.UI.XpCheckBox
        Me.CboCostCentre = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboPeriodicity = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblCostCentre = New System.Windows.Forms.Label
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControlExt2
        '
        Me.TabControlExt2.BackColor = System.Drawing.SystemColors.Control
        Me.TabControlExt2.BeforeTouchSize = New System.Drawing.Size(642, 435)
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlExt2.Location = New System.Drawing.Point(0, 0)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.Size = New System.Drawing.Size(642, 435)
        Me.TabControlExt2.TabIndex = 396
        Me.TabControlExt2.TabPanelBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.TabControlExt2.ThemesEnabled = True
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkCloseBal)
        Me.TabPageExt1.Controls.Add(Me.chkNettTrans)
        Me.TabPageExt1.Controls.Add(Me.chkAverage)
        Me.TabPageExt1.Controls.Add(Me.chkPercent)
        Me.TabPageExt1.Controls.Add(Me.CboCostCentre)
        Me.TabPageExt1.Controls.Add(Me.cboPeriodicity)
        Me.TabPageExt1.Controls.Add(Me.Label1)
        Me.TabPageExt1.Controls.Add(Me.LblCostCentre)
        Me.TabPageExt1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPageExt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 20)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.ShowCloseButton = True
        Me.TabPageExt1.Size = New System.Drawing.Size(640, 414)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Options"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'chkCloseBal
        '
        Me.chkCloseBal.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkCloseBal.Location = New System.Drawing.Point(171, 185)
        Me.chkCloseBal.Name = "chkCloseBal"
        Me.chkCloseBal.Size = New System.Drawing.Size(192, 18)
        Me.chkCloseBal.TabIndex = 31
        Me.chkCloseBal.Text = "Show Closing Balance"
        '
        'chkNettTrans
        '
        Me.chkNettTrans.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkNettTrans.Location = New System.Drawing.Point(171, 158)
        Me.chkNettTrans.Name = "chkNettTrans"
        Me.chkNettTrans.Size = New System.Drawing.Size(192, 18)
        Me.chkNettTrans.TabIndex = 30
        Me.chkNettTrans.Text = "Show Nett Transactions"
        '
        'chkAverage
        '
        Me.chkAverage.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkAverage.Location = New System.Drawing.Point(171, 284)
        Me.chkAverage.Name = "chkAverage"
        Me.chkAverage.Size = New System.Drawing.Size(192, 18)
        Me.chkAverage.TabIndex = 34
        Me.chkAverage.Text = "Show Average"
        '
        'chkPercent
        '
        Me.chkPercent.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkPercent.Location = New System.Drawing.Point(171, 309)
        Me.chkPercent.Name = "chkPercent"
        Me.chkPercent.Size = New System.Drawing.Size(192, 18)
        Me.chkPercent.TabIndex = 35
        Me.chkPercent.Text = "Show Percentages"
        '
        'CboCostCentre
        '
        Me.CboCostCentre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CboCostCentre.BackColorOnFocus = System.Drawing.Color.Silver
        Me.CboCostCentre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.CboCostCentre.ForeColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.CboCostCentre.Location = New System.Drawing.Point(171, 73)
        Me.CboCostCentre.Name = "CboCostCentre"
        Me.CboCostCentre.Size = New System.Drawing.Size(192, 20)
        Me.CboCostCentre.TabIndex = 33
        Me.CboCostCentre.Text = ""
        '
        'cboPeriodicity
        '
        Me.cboPeriodicity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cboPeriodicity.BackColorOnFocus = System.Drawing.Color.Silver
        Me.cboPeriodicity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.cboPeriodicity.ForeColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.cboPeriodicity.Location = New System.Drawing.Point(171, 117)
        Me.cboPeriodicity.Name = "cboPeriodicity"
        Me.cboPeriodicity.Size = New System.Drawing.Size(192, 20)
        Me.cboPeriodicity.TabIndex = 17
        Me.cboPeriodicity.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(49, 121)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 14)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Periodicity :"
        '
        'LblCostCentre
        '
        Me.LblCostCentre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LblCostCentre.Location = New System.Drawing.Point(46, 74)
        Me.LblCostCentre.Name = "LblCostCentre"
        Me.LblCostCentre.Size = New System.Drawing.Size(116, 14)
        Me.LblCostCentre.TabIndex = 31
        Me.LblCostCentre.Text = "Cost Centres :"
        '
        'DlgCRCCMontlySummary
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(642, 435)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRCCMontlySummary"
        Me.Text = "Show Months In Rows"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabPageExt1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
