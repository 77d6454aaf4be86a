Partial Class frmWizard
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmWizard))
Me.Picture1 = New System.Windows.Forms.Panel
Me.lblQuestion = New System.Windows.Forms.Label
Me.cmdBack = New Landevel.UI.XpButton2
Me.cmdNext = New Landevel.UI.XpButton2
Me.cmdClose = New Landevel.UI.XpButton2
Me.Panel1 = New System.Windows.Forms.Panel
Me.frame1 = New BELMEVEL.Bridge.WizardPanel
Me.optImport = New System.Windows.Forms.RadioButton
Me.optExport = New System.Windows.Forms.RadioButton
Me.Frame2 = New BELMEVEL.Bridge.WizardPanel
Me.ButtonOfficeXP22 = New Landevel.UI.XpButton2
Me.ButtonOfficeXP21 = New Landevel.UI.XpButton2
Me.txtDBPath = New Landevel.UI.XpTextBox2
Me.Label6 = New System.Windows.Forms.Label
Me.txtMaster = New Landevel.UI.XpTextBox2
Me.Label3 = New System.Windows.Forms.Label
Me.cmdFilePath = New Landevel.UI.XpButton2
Me.txtDataFileName = New Landevel.UI.XpTextBox2
Me.frameDup = New System.Windows.Forms.Panel
Me.cmbDupAction = New Landevel.UI.XpComboBox2
Me.Label4 = New System.Windows.Forms.Label
Me.cmbTallyVersion = New Landevel.UI.XpComboBox2
Me.dtYearStartDate = New DevExpress.XtraEditors.DateEdit
Me.Label5 = New System.Windows.Forms.Label
Me.Label7 = New System.Windows.Forms.Label
Me.Label8 = New System.Windows.Forms.Label
Me.cmbExpWhat = New Landevel.UI.XpComboBox2
Me.Frame3 = New BELMEVEL.Bridge.WizardPanel
Me.PrgBar = New DevExpress.XtraEditors.ProgressBarControl
Me.lblUpdateWhat = New System.Windows.Forms.Label
Me.lblDescription = New System.Windows.Forms.Label
Me.lblTitle = New System.Windows.Forms.Label
Me.cdc = New Vista_Api.OpenFileDialog
Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel
Me.ButtonHelp = New Landevel.UI.XpButton2
Me.Picture1.SuspendLayout()
Me.Panel1.SuspendLayout()
CType(Me.dtYearStartDate, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.PrgBar, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'Picture1
'
Me.Picture1.BackColor = System.Drawing.Color.White
Me.Picture1.Controls.Add(Me.lblQuestion)
Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
Me.Picture1.Location = New System.Drawing.Point(0, 0)
Me.Picture1.Name = "Picture1"
Me.Picture1.Size = New System.Drawing.Size(655, 66)
Me.Picture1.TabIndex = 0
'
'lblQuestion
'
Me.lblQuestion.BackColor = System.Drawing.Color.Transparent
Me.lblQuestion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
Me.lblQuestion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(181, Byte), Integer), CType(CType(206, Byte), Integer))
Me.lblQuestion.Location = New System.Drawing.Point(8, 4)
Me.lblQuestion.Name = "lblQuestion"
Me.lblQuestion.Size = New System.Drawing.Size(512, 24)
Me.lblQuestion.TabIndex = 1
'
'cmdBack
'
Me.cmdBack.Appearance = System.Windows.Forms.Appearance.Normal
Me.cmdBack.Location = New System.Drawing.Point(324, 292)
Me.cmdBack.Name = "cmdBack"
Me.cmdBack.Size = New System.Drawing.Size(88, 24)
Me.cmdBack.TabIndex = 8
Me.cmdBack.Text = "&Previous"
'
'cmdNext
'
Me.cmdNext.Appearance = System.Windows.Forms.Appearance.Normal
Me.cmdNext.Location = New System.Drawing.Point(412, 292)
Me.cmdNext.Name = "cmdNext"
Me.cmdNext.Size = New System.Drawing.Size(88, 24)
Me.cmdNext.TabIndex = 7
Me.cmdNext.Text = "&Next"
'
'cmdClose
'
Me.cmdClose.Appearance = System.Windows.Forms.Appearance.Normal
Me.cmdClose.Location = New System.Drawing.Point(564, 292)
Me.cmdClose.Name = "cmdClose"
Me.cmdClose.Size = New System.Drawing.Size(88, 24)
Me.cmdClose.TabIndex = 6
Me.cmdClose.Text = "&Close"
'
'Panel1
'
Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
Me.Panel1.Controls.Add(Me.frame1)
Me.Panel1.Controls.Add(Me.Frame2)
Me.Panel1.Controls.Add(Me.Frame3)
Me.Panel1.Location = New System.Drawing.Point(8, 80)
Me.Panel1.Name = "Panel1"
Me.Panel1.Size = New System.Drawing.Size(640, 199)
Me.Panel1.TabIndex = 0
Me.Panel1.Text = " "
'
'frame1
'
Me.frame1.BackColor = System.Drawing.SystemColors.Control
Me.frame1.Controls.Add(Me.optImport)
Me.frame1.Controls.Add(Me.optExport)
Me.frame1.Dock = System.Windows.Forms.DockStyle.Fill
Me.frame1.Location = New System.Drawing.Point(0, 0)
Me.frame1.Name = "frame1"
Me.frame1.Size = New System.Drawing.Size(640, 199)
Me.frame1.TabIndex = 1
Me.frame1.Text = "frame1"
'
'optImport
'
Me.optImport.BackColor = System.Drawing.Color.Transparent
Me.optImport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.optImport.ForeColor = System.Drawing.Color.Black
Me.optImport.Location = New System.Drawing.Point(178, 76)
Me.optImport.Name = "optImport"
Me.optImport.Size = New System.Drawing.Size(376, 16)
Me.optImport.TabIndex = 9
Me.optImport.Text = "Import data"
'
'optExport
'
Me.optExport.BackColor = System.Drawing.Color.Transparent
Me.optExport.Checked = True
Me.optExport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.optExport.ForeColor = System.Drawing.Color.Black
Me.optExport.Location = New System.Drawing.Point(177, 49)
Me.optExport.Name = "optExport"
Me.optExport.Size = New System.Drawing.Size(376, 16)
Me.optExport.TabIndex = 8
Me.optExport.TabStop = True
Me.optExport.Text = "Export data"
'
'Frame2
'
Me.Frame2.BackColor = System.Drawing.SystemColors.Control
Me.Frame2.Controls.Add(Me.ButtonOfficeXP22)
Me.Frame2.Controls.Add(Me.ButtonOfficeXP21)
Me.Frame2.Controls.Add(Me.txtDBPath)
Me.Frame2.Controls.Add(Me.Label6)
Me.Frame2.Controls.Add(Me.txtMaster)
Me.Frame2.Controls.Add(Me.Label3)
Me.Frame2.Controls.Add(Me.cmdFilePath)
Me.Frame2.Controls.Add(Me.txtDataFileName)
Me.Frame2.Controls.Add(Me.frameDup)
Me.Frame2.Controls.Add(Me.cmbTallyVersion)
Me.Frame2.Controls.Add(Me.dtYearStartDate)
Me.Frame2.Controls.Add(Me.Label5)
Me.Frame2.Controls.Add(Me.Label7)
Me.Frame2.Controls.Add(Me.Label8)
Me.Frame2.Controls.Add(Me.cmbExpWhat)
Me.Frame2.Dock = System.Windows.Forms.DockStyle.Fill
Me.Frame2.Location = New System.Drawing.Point(0, 0)
Me.Frame2.Name = "Frame2"
Me.Frame2.Size = New System.Drawing.Size(640, 199)
Me.Frame2.TabIndex = 2
Me.Frame2.Text = "Frame2"
Me.Frame2.Visible = False
'
'ButtonOfficeXP22
'
Me.ButtonOfficeXP22.Appearance = System.Windows.Forms.Appearance.Normal
Me.ButtonOfficeXP22.Location = New System.Drawing.Point(464, 148)
Me.ButtonOfficeXP22.Name = "ButtonOfficeXP22"
Me.ButtonOfficeXP22.Size = New System.Drawing.Size(88, 20)
Me.ButtonOfficeXP22.TabIndex = 12
Me.ButtonOfficeXP22.Text = "F&ile..."
'
'ButtonOfficeXP21
'
Me.ButtonOfficeXP21.Appearance = System.Windows.Forms.Appearance.Normal
Me.ButtonOfficeXP21.Location = New System.Drawing.Point(476, 101)
Me.ButtonOfficeXP21.Name = "ButtonOfficeXP21"
Me.ButtonOfficeXP21.Size = New System.Drawing.Size(84, 20)
Me.ButtonOfficeXP21.TabIndex = 4
Me.ButtonOfficeXP21.Text = "Br&owse..."
'
'txtDBPath
'
Me.txtDBPath.Location = New System.Drawing.Point(236, 148)
Me.txtDBPath.Name = "txtDBPath"
Me.txtDBPath.Size = New System.Drawing.Size(224, 20)
Me.txtDBPath.TabIndex = 11
'
'Label6
'
Me.Label6.BackColor = System.Drawing.Color.Transparent
Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.Label6.ForeColor = System.Drawing.Color.Black
Me.Label6.Location = New System.Drawing.Point(8, 150)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(233, 16)
Me.Label6.TabIndex = 10
Me.Label6.Text = "Database Location"
'
'txtMaster
'
Me.txtMaster.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.txtMaster.Location = New System.Drawing.Point(236, 101)
Me.txtMaster.Name = "txtMaster"
Me.txtMaster.Size = New System.Drawing.Size(224, 20)
Me.txtMaster.TabIndex = 3
'
'Label3
'
Me.Label3.BackColor = System.Drawing.Color.Transparent
Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.Label3.ForeColor = System.Drawing.Color.Black
Me.Label3.Location = New System.Drawing.Point(8, 104)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(232, 16)
Me.Label3.TabIndex = 2
Me.Label3.Text = "Master Data"
'
'cmdFilePath
'
Me.cmdFilePath.Appearance = System.Windows.Forms.Appearance.Normal
Me.cmdFilePath.Location = New System.Drawing.Point(476, 124)
Me.cmdFilePath.Name = "cmdFilePath"
Me.cmdFilePath.Size = New System.Drawing.Size(84, 20)
Me.cmdFilePath.TabIndex = 6
Me.cmdFilePath.Text = "File..."
'
'txtDataFileName
'
Me.txtDataFileName.Location = New System.Drawing.Point(236, 124)
Me.txtDataFileName.Name = "txtDataFileName"
Me.txtDataFileName.ReadOnly = True
Me.txtDataFileName.Size = New System.Drawing.Size(224, 20)
Me.txtDataFileName.TabIndex = 5
'
'frameDup
'
Me.frameDup.BackColor = System.Drawing.Color.Gainsboro
Me.frameDup.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
Me.frameDup.Location = New System.Drawing.Point(8, 32)
Me.frameDup.Name = "frameDup"
Me.frameDup.Size = New System.Drawing.Size(592, 48)
Me.frameDup.TabIndex = 0
Me.frameDup.Text = "frameDup"
'
'cmbDupAction
'
Me.cmbDupAction.Location = New System.Drawing.Point(368, 112)
Me.cmbDupAction.Name = "cmbDupAction"
Me.cmbDupAction.Size = New System.Drawing.Size(208, 21)
Me.cmbDupAction.TabIndex = 3
Me.cmbDupAction.Text = "cmbDupAction"
'
'Label4
'
Me.Label4.Location = New System.Drawing.Point(132, 114)
Me.Label4.Name = "Label4"
Me.Label4.TabIndex = 2
Me.Label4.Text = "Label4"
Me.Label4.Visible = False
'
'cmbTallyVersion
'
Me.cmbTallyVersion.Location = New System.Drawing.Point(236, 74)
Me.cmbTallyVersion.Name = "cmbTallyVersion"
Me.cmbTallyVersion.Size = New System.Drawing.Size(224, 21)
Me.cmbTallyVersion.TabIndex = 1
Me.cmbTallyVersion.Text = "cmbTallyVersion"
'
'dtYearStartDate
'
Me.dtYearStartDate.EditValue = New Date(CType(0, Long))
Me.dtYearStartDate.Location = New System.Drawing.Point(232, 174)
Me.dtYearStartDate.Name = "dtYearStartDate"
Me.dtYearStartDate.Properties.MaxValue = New Date(9999, 12, 31, 23, 59, 59, 0)
Me.dtYearStartDate.Properties.MinValue = New Date(1753, 1, 1, 0, 0, 0, 0)
Me.dtYearStartDate.Size = New System.Drawing.Size(120, 20)
Me.dtYearStartDate.TabIndex = 9
Me.dtYearStartDate.Visible = False
'
'Label5
'
Me.Label5.BackColor = System.Drawing.Color.Transparent
Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.Label5.ForeColor = System.Drawing.Color.Black
Me.Label5.Location = New System.Drawing.Point(8, 177)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(208, 16)
Me.Label5.TabIndex = 8
Me.Label5.Text = "Year Start Date"
Me.Label5.Visible = False
'
'Label7
'
Me.Label7.BackColor = System.Drawing.Color.Transparent
Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.Label7.ForeColor = System.Drawing.Color.Black
Me.Label7.Location = New System.Drawing.Point(8, 77)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(224, 16)
Me.Label7.TabIndex = 0
Me.Label7.Text = "Tally Version"
'
'Label8
'
Me.Label8.BackColor = System.Drawing.Color.Transparent
Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.Label8.ForeColor = System.Drawing.Color.Black
Me.Label8.Location = New System.Drawing.Point(8, 127)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(232, 16)
Me.Label8.TabIndex = 4
Me.Label8.Text = "Export File"
'
'cmbExpWhat
'
Me.cmbExpWhat.Location = New System.Drawing.Point(236, 124)
Me.cmbExpWhat.Name = "cmbExpWhat"
Me.cmbExpWhat.Size = New System.Drawing.Size(224, 21)
Me.cmbExpWhat.TabIndex = 5
Me.cmbExpWhat.Text = "cmbExpWhat"
'
'Frame3
'
Me.Frame3.BackColor = System.Drawing.SystemColors.Control
Me.Frame3.Controls.Add(Me.PrgBar)
Me.Frame3.Controls.Add(Me.lblUpdateWhat)
Me.Frame3.Controls.Add(Me.lblDescription)
Me.Frame3.Controls.Add(Me.lblTitle)
Me.Frame3.Dock = System.Windows.Forms.DockStyle.Fill
Me.Frame3.Location = New System.Drawing.Point(0, 0)
Me.Frame3.Name = "Frame3"
Me.Frame3.Size = New System.Drawing.Size(640, 199)
Me.Frame3.TabIndex = 3
Me.Frame3.Text = "Frame3"
Me.Frame3.Visible = False
'
'PrgBar
'
Me.PrgBar.Location = New System.Drawing.Point(36, 168)
Me.PrgBar.Name = "PrgBar"
Me.PrgBar.Properties.AutoHeight = False
Me.PrgBar.Size = New System.Drawing.Size(388, 16)
Me.PrgBar.TabIndex = 3
Me.PrgBar.Text = "ProgressBarControl1"
Me.PrgBar.Visible = False
'
'lblUpdateWhat
'
Me.lblUpdateWhat.BackColor = System.Drawing.Color.Transparent
Me.lblUpdateWhat.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.lblUpdateWhat.ForeColor = System.Drawing.SystemColors.MenuText
Me.lblUpdateWhat.Location = New System.Drawing.Point(8, 92)
Me.lblUpdateWhat.Name = "lblUpdateWhat"
Me.lblUpdateWhat.Size = New System.Drawing.Size(616, 16)
Me.lblUpdateWhat.TabIndex = 2
Me.lblUpdateWhat.Text = "lblUpdateWhat"
'
'lblDescription
'
Me.lblDescription.BackColor = System.Drawing.Color.Transparent
Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.lblDescription.ForeColor = System.Drawing.SystemColors.MenuText
Me.lblDescription.Location = New System.Drawing.Point(8, 36)
Me.lblDescription.Name = "lblDescription"
Me.lblDescription.Size = New System.Drawing.Size(616, 44)
Me.lblDescription.TabIndex = 1
Me.lblDescription.Text = "label3"
'
'lblTitle
'
Me.lblTitle.BackColor = System.Drawing.Color.Transparent
Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.lblTitle.ForeColor = System.Drawing.SystemColors.MenuText
Me.lblTitle.Location = New System.Drawing.Point(8, 8)
Me.lblTitle.Name = "lblTitle"
Me.lblTitle.Size = New System.Drawing.Size(616, 16)
Me.lblTitle.TabIndex = 0
Me.lblTitle.Text = "label2"
'
'DefaultLookAndFeel1
'
'
'ButtonHelp
'
Me.ButtonHelp.Appearance = System.Windows.Forms.Appearance.Normal
Me.ButtonHelp.Location = New System.Drawing.Point(604, 32)
Me.ButtonHelp.Name = "ButtonHelp"
Me.ButtonHelp.Size = New System.Drawing.Size(16, 16)
Me.ButtonHelp.TabIndex = 13
Me.ButtonHelp.Text = "?"
Me.ButtonHelp.Visible = False
'
'frmWizard
'
Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
Me.BackColor = System.Drawing.Color.White
Me.ClientSize = New System.Drawing.Size(655, 325)
Me.Controls.Add(Me.cmdBack)
Me.Controls.Add(Me.cmdNext)
Me.Controls.Add(Me.cmdClose)
Me.Controls.Add(Me.Panel1)
Me.Controls.Add(Me.ButtonHelp)
Me.Controls.Add(Me.Picture1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
Me.ForeColor = System.Drawing.SystemColors.WindowText
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(2, 59)
Me.MaximizeBox = False
Me.Name = "frmWizard"
Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
Me.Text = "Setup wizard"
Me.lblQuestion.Text = "Convert Data"
Me.Picture1.ResumeLayout(False)
Me.Panel1.ResumeLayout(False)
CType(Me.dtYearStartDate, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.PrgBar, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' This form overrides dispose to clean up the component list.
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Private WithEvents Picture1 As System.Windows.Forms.Panel
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents cmdBack As Landevel.UI.XpButton2
    Friend WithEvents cmdNext As Landevel.UI.XpButton2
    Friend WithEvents cmdClose As Landevel.UI.XpButton2
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents frame1 As BELMEVEL.Bridge.WizardPanel
    Friend WithEvents optImport As System.Windows.Forms.RadioButton
    Friend WithEvents optExport As System.Windows.Forms.RadioButton
    Friend WithEvents Frame2 As BELMEVEL.Bridge.WizardPanel
    Friend WithEvents ButtonOfficeXP22 As Landevel.UI.XpButton2
    Friend WithEvents ButtonOfficeXP21 As Landevel.UI.XpButton2
    Friend WithEvents txtDBPath As Landevel.UI.XpTextBox2
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMaster As Landevel.UI.XpTextBox2
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdFilePath As Landevel.UI.XpButton2
    Friend WithEvents txtDataFileName As Landevel.UI.XpTextBox2
    Friend WithEvents frameDup As System.Windows.Forms.Panel
    Friend WithEvents cmbDupAction As Landevel.UI.XpComboBox2
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTallyVersion As Landevel.UI.XpComboBox2
    Friend WithEvents dtYearStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbExpWhat As Landevel.UI.XpComboBox2
    Friend WithEvents Frame3 As BELMEVEL.Bridge.WizardPanel
    Friend WithEvents PrgBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents lblUpdateWhat As System.Windows.Forms.Label
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cdc As Vista_Api.OpenFileDialog
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents ButtonHelp As Landevel.UI.XpButton2
#End Region
End Class
