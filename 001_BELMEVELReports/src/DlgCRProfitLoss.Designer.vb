Option Strict Off

Partial Public Class DlgCRProfitLoss

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
	Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
	Private WithEvents chkGross As Landevel.UI.XpCheckBox
	Private WithEvents chkPercent As Landevel.UI.XpCheckBox
	Private WithEvents chkVertical As Landevel.UI.XpCheckBox
	Private WithEvents chkDetailed As Landevel.UI.XpCheckBox
	Private WithEvents chkIncomeExp As Landevel.UI.XpCheckBox
	Friend WithEvents lblAppearanceOfStkItem As System.Windows.Forms.Label
	Friend WithEvents cboAppearanceOfStkItem As BELMEVEL.UI.Controls.AutoCompleteCombo

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
		Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
		Me.cboAppearanceOfStkItem = New BELMEVEL.UI.Controls.AutoCompleteCombo
		Me.cboAppearanceOfStkItem.Name = "cboAppearanceOfStkItem"
		Me.TabPageExt1.Controls.Add(Me.cboAppearanceOfStkItem)
		Me.lblAppearanceOfStkItem = New System.Windows.Forms.Label
		Me.lblAppearanceOfStkItem.Name = "lblAppearanceOfStkItem"
		Me.lblAppearanceOfStkItem.Text = "Appearance of Stock Item"
		Me.TabPageExt1.Controls.Add(Me.lblAppearanceOfStkItem)
		Me.chkGross = New Landevel.UI.XpCheckBox
		Me.chkPercent = New Landevel.UI.XpCheckBox
		Me.chkVertical = New Landevel.UI.XpCheckBox
		Me.chkDetailed = New Landevel.UI.XpCheckBox
		Me.chkIncomeExp = New Landevel.UI.XpCheckBox
		Me.pbxMiddle.SuspendLayout()
		CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControlExt2.SuspendLayout()
		Me.TabPageExt1.SuspendLayout()
		Me.SuspendLayout()
		'
		'pbxMiddle
		'
		Me.pbxMiddle.Controls.Add(Me.TabControlExt2)
		Me.pbxMiddle.Size = New System.Drawing.Size(480, 403)
		'
		'TabControlExt2
		'
		Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
		Me.TabControlExt2.Location = New System.Drawing.Point(206, -42)
		Me.TabControlExt2.Name = "TabControlExt2"
		Me.TabControlExt2.Size = New System.Drawing.Size(184, 23)
		Me.TabControlExt2.TabBackButtonState = Syncfusion.Windows.Forms.Tools.TabBackButtonState.Hidden
		Me.TabControlExt2.TabForwardButtonState = Syncfusion.Windows.Forms.Tools.TabForwardButtonState.Hidden
		Me.TabControlExt2.Visible = False
		'
		'TabPageExt1
		'
		Me.TabPageExt1.BackColor = System.Drawing.Color.Transparent
		Me.TabPageExt1.Location = New System.Drawing.Point(1, 25)
		Me.TabPageExt1.Name = "TabPageExt1"
		Me.TabPageExt1.Padding = New System.Windows.Forms.Padding(10)
		Me.TabPageExt1.Size = New System.Drawing.Size(182, -29)
		Me.TabPageExt1.TabIndex = 0
		Me.TabPageExt1.Text = ""
		Me.TabPageExt1.ThemesEnabled = False
		'
		'chkGross
		'
		Me.chkGross.Location = New System.Drawing.Point(18, 0)
		Me.chkGross.Name = "chkGross"
		Me.chkGross.TabIndex = 0
		Me.chkGross.Text = "Sales and Cost of Sales"
		'
		'chkPercent
		'
		Me.chkPercent.Checked = True
		Me.chkPercent.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkPercent.Location = New System.Drawing.Point(18, 0)
		Me.chkPercent.Name = "chkPercent"
		Me.chkPercent.TabIndex = 1
		Me.chkPercent.Text = "Show % to Sales"
		'
		'chkVertical
		'
		Me.chkVertical.Location = New System.Drawing.Point(288, 0)
		Me.chkVertical.Name = "chkVertical"
		Me.chkVertical.TabIndex = 2
		Me.chkVertical.Text = "Show Vertical"
		'
		'chkDetailed
		'
		Me.chkDetailed.Checked = True
		Me.chkDetailed.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkDetailed.Location = New System.Drawing.Point(18, 0)
		Me.chkDetailed.Name = "chkDetailed"
		Me.chkDetailed.TabIndex = 3
		Me.chkDetailed.Text = "Show Detail"
		'
		'chkIncomeExp
		'
		Me.chkIncomeExp.Location = New System.Drawing.Point(18, 0)
		Me.chkIncomeExp.Name = "chkIncomeExp"
		Me.chkIncomeExp.TabIndex = 4
		Me.chkIncomeExp.Text = "Show Income and Expenses"
		'
		'DlgCRProfitLoss
		'
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(480, 470)
		Me.Name = "DlgCRProfitLoss"
		Me.pbxMiddle.ResumeLayout(False)
		CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControlExt2.ResumeLayout(False)
		Me.TabPageExt1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
