<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeave
    Inherits MasterBaseNew

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ChkEncash = New Landevel.UI.XpCheckBox2
        Me.TxtLeaveName = New Landevel.UI.XpTextBoxFilter2
        Me.LblLeaveName = New System.Windows.Forms.Label
        Me.ChkCf = New Landevel.UI.XpCheckBox2
        Me.ChkHalfDay = New Landevel.UI.XpCheckBox2
        Me.TxtAddRate = New Landevel.UI.XpTextBox2
        Me.LblAddRate = New System.Windows.Forms.Label
        Me.TxtMaxCF = New Landevel.UI.XpTextBox2
        Me.LblMaxCF = New System.Windows.Forms.Label
        Me.TxtMaxEncash = New Landevel.UI.XpTextBox2
        Me.LblMaxEncash = New System.Windows.Forms.Label
        Me.TxtMax = New Landevel.UI.XpTextBox2
        Me.LblMax = New System.Windows.Forms.Label
        Me.TxtMin = New Landevel.UI.XpTextBox2
        Me.LblMin = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.pnlMaxEncash = New System.Windows.Forms.Panel
        Me.pnlMaxCarryForward = New System.Windows.Forms.Panel
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlMaxEncash.SuspendLayout()
        Me.pnlMaxCarryForward.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChkEncash
        '
        Me.ChkEncash.BackColor = System.Drawing.Color.Transparent
        Me.ChkEncash.Location = New System.Drawing.Point(109, 126)
        Me.ChkEncash.Name = "ChkEncash"
        Me.ChkEncash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkEncash.Size = New System.Drawing.Size(200, 24)
        Me.ChkEncash.TabIndex = 9
        Me.ChkEncash.Text = "Declaration Required"
        Me.ChkEncash.UseVisualStyleBackColor = False
        '
        'TxtLeaveName
        '
        Me.TxtLeaveName.BackColor = System.Drawing.Color.White
        Me.TxtLeaveName.CurrentAutoCompleteList = Nothing
        Me.TxtLeaveName.EditValue = ""
        Me.TxtLeaveName.Location = New System.Drawing.Point(109, 45)
        Me.TxtLeaveName.Name = "TxtLeaveName"
        Me.TxtLeaveName.RestrictSpace = False
        Me.TxtLeaveName.Size = New System.Drawing.Size(200, 22)
        Me.TxtLeaveName.TabIndex = 1
        '
        'LblLeaveName
        '
        Me.LblLeaveName.AutoSize = True
        Me.LblLeaveName.BackColor = System.Drawing.Color.Transparent
        Me.LblLeaveName.Location = New System.Drawing.Point(67, 48)
        Me.LblLeaveName.Name = "LblLeaveName"
        Me.LblLeaveName.Size = New System.Drawing.Size(39, 13)
        Me.LblLeaveName.TabIndex = 123
        Me.LblLeaveName.Text = "Name"
        '
        'ChkCf
        '
        Me.ChkCf.BackColor = System.Drawing.Color.Transparent
        Me.ChkCf.Location = New System.Drawing.Point(109, 70)
        Me.ChkCf.Name = "ChkCf"
        Me.ChkCf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkCf.Size = New System.Drawing.Size(157, 24)
        Me.ChkCf.TabIndex = 4
        Me.ChkCf.Text = "Carry Forward"
        Me.ChkCf.UseVisualStyleBackColor = False
        '
        'ChkHalfDay
        '
        Me.ChkHalfDay.BackColor = System.Drawing.Color.Transparent
        Me.ChkHalfDay.Location = New System.Drawing.Point(109, 98)
        Me.ChkHalfDay.Name = "ChkHalfDay"
        Me.ChkHalfDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkHalfDay.Size = New System.Drawing.Size(200, 24)
        Me.ChkHalfDay.TabIndex = 8
        Me.ChkHalfDay.Text = "Can be availed as Half Day"
        Me.ChkHalfDay.UseVisualStyleBackColor = False
        '
        'TxtAddRate
        '
        Me.TxtAddRate.BackColor = System.Drawing.Color.White
        Me.TxtAddRate.Location = New System.Drawing.Point(109, 156)
        Me.TxtAddRate.Name = "TxtAddRate"
        Me.TxtAddRate.Size = New System.Drawing.Size(50, 22)
        Me.TxtAddRate.TabIndex = 10
        Me.TxtAddRate.Text = "0"
        Me.TxtAddRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblAddRate
        '
        Me.LblAddRate.AutoSize = True
        Me.LblAddRate.BackColor = System.Drawing.Color.Transparent
        Me.LblAddRate.Location = New System.Drawing.Point(6, 159)
        Me.LblAddRate.Name = "LblAddRate"
        Me.LblAddRate.Size = New System.Drawing.Size(100, 13)
        Me.LblAddRate.TabIndex = 125
        Me.LblAddRate.Text = "Additional Rate (%)"
        '
        'TxtMaxCF
        '
        Me.TxtMaxCF.BackColor = System.Drawing.Color.White
        Me.TxtMaxCF.Location = New System.Drawing.Point(0, 6)
        Me.TxtMaxCF.Name = "TxtMaxCF"
        Me.TxtMaxCF.Size = New System.Drawing.Size(50, 22)
        Me.TxtMaxCF.TabIndex = 5
        Me.TxtMaxCF.Text = "0"
        Me.TxtMaxCF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMaxCF
        '
        Me.LblMaxCF.AutoSize = True
        Me.LblMaxCF.Location = New System.Drawing.Point(55, 9)
        Me.LblMaxCF.Name = "LblMaxCF"
        Me.LblMaxCF.Size = New System.Drawing.Size(166, 13)
        Me.LblMaxCF.TabIndex = 120
        Me.LblMaxCF.Text = "Maximum number of leave days"
        '
        'TxtMaxEncash
        '
        Me.TxtMaxEncash.BackColor = System.Drawing.Color.White
        Me.TxtMaxEncash.Location = New System.Drawing.Point(0, 6)
        Me.TxtMaxEncash.Name = "TxtMaxEncash"
        Me.TxtMaxEncash.Size = New System.Drawing.Size(50, 22)
        Me.TxtMaxEncash.TabIndex = 6
        Me.TxtMaxEncash.Text = "0"
        Me.TxtMaxEncash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMaxEncash
        '
        Me.LblMaxEncash.AutoSize = True
        Me.LblMaxEncash.Location = New System.Drawing.Point(55, 9)
        Me.LblMaxEncash.Name = "LblMaxEncash"
        Me.LblMaxEncash.Size = New System.Drawing.Size(173, 13)
        Me.LblMaxEncash.TabIndex = 122
        Me.LblMaxEncash.Text = "Maximum number of leave days"
        '
        'TxtMax
        '
        Me.TxtMax.BackColor = System.Drawing.Color.White
        Me.TxtMax.Location = New System.Drawing.Point(0, 9)
        Me.TxtMax.Name = "TxtMax"
        Me.TxtMax.Size = New System.Drawing.Size(50, 22)
        Me.TxtMax.TabIndex = 2
        Me.TxtMax.Text = "0"
        Me.TxtMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMax
        '
        Me.LblMax.AutoSize = True
        Me.LblMax.Location = New System.Drawing.Point(55, 12)
        Me.LblMax.Name = "LblMax"
        Me.LblMax.Size = New System.Drawing.Size(104, 13)
        Me.LblMax.TabIndex = 126
        Me.LblMax.Text = "Maximum leave days"
        '
        'TxtMin
        '
        Me.TxtMin.BackColor = System.Drawing.Color.White
        Me.TxtMin.Location = New System.Drawing.Point(109, 14)
        Me.TxtMin.Name = "TxtMin"
        Me.TxtMin.Size = New System.Drawing.Size(50, 22)
        Me.TxtMin.TabIndex = 3
        Me.TxtMin.Text = "0"
        Me.TxtMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LblMin
        '
        Me.LblMin.AutoSize = True
        Me.LblMin.BackColor = System.Drawing.Color.Transparent
        Me.LblMin.Location = New System.Drawing.Point(59, 17)
        Me.LblMin.Name = "LblMin"
        Me.LblMin.Size = New System.Drawing.Size(47, 13)
        Me.LblMin.TabIndex = 124
        Me.LblMin.Text = "Opening"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(116, 14)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(0, 0)
        Me.TableLayoutPanel1.TabIndex = 117
        '
        'pnlMaxEncash
        '
        Me.pnlMaxEncash.Controls.Add(Me.TxtMaxEncash)
        Me.pnlMaxEncash.Controls.Add(Me.LblMaxEncash)
        Me.pnlMaxEncash.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMaxEncash.Location = New System.Drawing.Point(3, 3)
        Me.pnlMaxEncash.Name = "pnlMaxEncash"
        Me.pnlMaxEncash.Size = New System.Drawing.Size(233, 27)
        Me.pnlMaxEncash.TabIndex = 12
        '
        'pnlMaxCarryForward
        '
        Me.pnlMaxCarryForward.Controls.Add(Me.TxtMaxCF)
        Me.pnlMaxCarryForward.Controls.Add(Me.LblMaxCF)
        Me.pnlMaxCarryForward.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMaxCarryForward.Location = New System.Drawing.Point(3, 3)
        Me.pnlMaxCarryForward.Name = "pnlMaxCarryForward"
        Me.pnlMaxCarryForward.Size = New System.Drawing.Size(232, 27)
        Me.pnlMaxCarryForward.TabIndex = 13
        '
        'PanelMain
        '
        Me.PanelMain.BackColor = System.Drawing.Color.Transparent
        Me.PanelMain.Controls.Add(Me.TxtMin)
        Me.PanelMain.Controls.Add(Me.LblMin)
        Me.PanelMain.Controls.Add(Me.LblLeaveName)
        Me.PanelMain.Controls.Add(Me.TxtAddRate)
        Me.PanelMain.Controls.Add(Me.TxtLeaveName)
        Me.PanelMain.Controls.Add(Me.ChkHalfDay)
        Me.PanelMain.Controls.Add(Me.LblAddRate)
        Me.PanelMain.Controls.Add(Me.ChkEncash)
        Me.PanelMain.Controls.Add(Me.ChkCf)
        Me.PanelMain.Location = New System.Drawing.Point(4, 3)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(510, 185)
        Me.PanelMain.TabIndex = 0
        '
        'frmLeave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 234)
        Me.Controls.Add(Me.PanelMain)
        Me.Name = "frmLeave"
        Me.ShowInTaskbar = False
        Me.Text = "Leave Master"
        Me.Controls.SetChildIndex(Me.PanelMain, 0)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlMaxEncash.ResumeLayout(False)
        Me.pnlMaxEncash.PerformLayout()
        Me.pnlMaxCarryForward.ResumeLayout(False)
        Me.pnlMaxCarryForward.PerformLayout()
        Me.PanelMain.ResumeLayout(False)
        Me.PanelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChkEncash As Landevel.UI.XpCheckBox2
    Friend WithEvents TxtLeaveName As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents LblLeaveName As System.Windows.Forms.Label
    Friend WithEvents ChkCf As Landevel.UI.XpCheckBox2
    Friend WithEvents ChkHalfDay As Landevel.UI.XpCheckBox2
    Friend WithEvents TxtAddRate As Landevel.UI.XpTextBox2
    Friend WithEvents LblAddRate As System.Windows.Forms.Label
    Friend WithEvents TxtMaxCF As Landevel.UI.XpTextBox2
    Friend WithEvents LblMaxCF As System.Windows.Forms.Label
    Friend WithEvents TxtMaxEncash As Landevel.UI.XpTextBox2
    Friend WithEvents LblMaxEncash As System.Windows.Forms.Label
    Friend WithEvents TxtMax As Landevel.UI.XpTextBox2
    Friend WithEvents LblMax As System.Windows.Forms.Label
    Friend WithEvents TxtMin As Landevel.UI.XpTextBox2
    Friend WithEvents LblMin As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pnlMaxEncash As System.Windows.Forms.Panel
    Friend WithEvents pnlMaxCarryForward As System.Windows.Forms.Panel
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
End Class
