Imports BELMEVEL.UI.Controls

Partial Public Class DlgCRCategoryAnalysis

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
    Public WithEvents chkShowQuantities As Landevel.UI.XpCheckBox
    Public WithEvents chkShowRates As Landevel.UI.XpCheckBox
    Public WithEvents chkShowValues As Landevel.UI.XpCheckBox
    Public WithEvents chkShowInwards As Landevel.UI.XpCheckBox
    Public WithEvents chkShowOutwards As Landevel.UI.XpCheckBox
    Public WithEvents chkShowDetailed As Landevel.UI.XpCheckBox
    Public WithEvents cboJournalType As AutoCompleteCombo
    Friend WithEvents Label4 As System.Windows.Forms.Label

#End Region

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.chkShowQuantities = New Landevel.UI.XpCheckBox
        Me.chkShowRates = New Landevel.UI.XpCheckBox
        Me.chkShowValues = New Landevel.UI.XpCheckBox
        Me.chkShowInwards = New Landevel.UI.XpCheckBox
        Me.chkShowOutwards = New Landevel.UI.XpCheckBox
        Me.chkShowDetailed = New Landevel.UI.XpCheckBox
        Me.cboJournalType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label4 = New System.Windows.Forms.Label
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
        Me.TabControlExt2.TabIndex = 397
        Me.TabControlExt2.TabPanelBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.TabControlExt2.ThemesEnabled = True
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.chkShowQuantities)
        Me.TabPageExt1.Controls.Add(Me.chkShowRates)
        Me.TabPageExt1.Controls.Add(Me.chkShowValues)
        Me.TabPageExt1.Controls.Add(Me.chkShowInwards)
        Me.TabPageExt1.Controls.Add(Me.chkShowOutwards)
        Me.TabPageExt1.Controls.Add(Me.chkShowDetailed)
        Me.TabPageExt1.Controls.Add(Me.cboJournalType)
        Me.TabPageExt1.Controls.Add(Me.Label4)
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
        'chkShowQuantities
        '
        Me.chkShowQuantities.AutoSize = True
        Me.chkShowQuantities.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowQuantities.Enabled = False
        Me.chkShowQuantities.Location = New System.Drawing.Point(148, 177)
        Me.chkShowQuantities.Name = "chkShowQuantities"
        Me.chkShowQuantities.Size = New System.Drawing.Size(15, 14)
        Me.chkShowQuantities.TabIndex = 10
        Me.chkShowQuantities.Text = ""
        '
        'chkShowRates
        '
        Me.chkShowRates.AutoSize = True
        Me.chkShowRates.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowRates.Enabled = False
        Me.chkShowRates.Location = New System.Drawing.Point(404, 177)
        Me.chkShowRates.Name = "chkShowRates"
        Me.chkShowRates.Size = New System.Drawing.Size(15, 14)
        Me.chkShowRates.TabIndex = 32
        Me.chkShowRates.Text = ""
        '
        'chkShowValues
        '
        Me.chkShowValues.AutoSize = True
        Me.chkShowValues.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkShowValues.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowValues.Location = New System.Drawing.Point(212, 177)
        Me.chkShowValues.Name = "chkShowValues"
        Me.chkShowValues.Size = New System.Drawing.Size(15, 14)
        Me.chkShowValues.TabIndex = 14
        Me.chkShowValues.Text = ""
        '
        'chkShowInwards
        '
        Me.chkShowInwards.AutoSize = True
        Me.chkShowInwards.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowInwards.Location = New System.Drawing.Point(148, 130)
        Me.chkShowInwards.Name = "chkShowInwards"
        Me.chkShowInwards.Size = New System.Drawing.Size(15, 14)
        Me.chkShowInwards.TabIndex = 12
        Me.chkShowInwards.Text = ""
        '
        'chkShowOutwards
        '
        Me.chkShowOutwards.AutoSize = True
        Me.chkShowOutwards.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowOutwards.Location = New System.Drawing.Point(276, 130)
        Me.chkShowOutwards.Name = "chkShowOutwards"
        Me.chkShowOutwards.Size = New System.Drawing.Size(15, 14)
        Me.chkShowOutwards.TabIndex = 13
        Me.chkShowOutwards.Text = ""
        '
        'chkShowDetailed
        '
        Me.chkShowDetailed.AutoSize = True
        Me.chkShowDetailed.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkShowDetailed.Location = New System.Drawing.Point(287, 75)
        Me.chkShowDetailed.Name = "chkShowDetailed"
        Me.chkShowDetailed.Size = New System.Drawing.Size(15, 14)
        Me.chkShowDetailed.TabIndex = 10
        Me.chkShowDetailed.Text = ""
        '
        'cboJournalType
        '
        Me.cboJournalType.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cboJournalType.BackColorOnFocus = System.Drawing.Color.Silver
        Me.cboJournalType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.cboJournalType.ForeColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.cboJournalType.Location = New System.Drawing.Point(212, 234)
        Me.cboJournalType.Name = "cboJournalType"
        Me.cboJournalType.Size = New System.Drawing.Size(192, 20)
        Me.cboJournalType.TabIndex = 20
        Me.cboJournalType.Text = "AutoCompleteCombo1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 238)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 14)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Journal Types"
        '
        'DlgCRCategoryAnalysis
        '
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(642, 435)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRCategoryAnalysis"
        Me.Text = "DlgCRCategoryAnalysis"
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TabPageExt1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
