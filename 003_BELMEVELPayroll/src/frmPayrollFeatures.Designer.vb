<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayrollFeatures
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayrollFeatures))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.chkPF = New Landevel.UI.XpCheckBox2
        Me.chkIsProductionBased = New Landevel.UI.XpCheckBox2
        Me.chkGrade = New Landevel.UI.XpCheckBox2
        Me.chkCategory = New Landevel.UI.XpCheckBox2
        Me.chkDesignation = New Landevel.UI.XpCheckBox2
        Me.chkDept = New Landevel.UI.XpCheckBox2
        Me.ChkLocation = New Landevel.UI.XpCheckBox2
        Me.chkGratuity = New Landevel.UI.XpCheckBox2
        Me.chkOT = New Landevel.UI.XpCheckBox2
        Me.chkESIC = New Landevel.UI.XpCheckBox2
        Me.chkPTax = New Landevel.UI.XpCheckBox2
        Me.tabSettings = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.dtFinancialYearFrom = New Landevel.UI.XpDateTimePicker2
        Me.txtCompanyName = New Landevel.UI.XpTextBox2
        Me.txtDaysForLeaveEncash = New Landevel.UI.XpTextBox2
        Me.txtHalfDayHrs = New Landevel.UI.XpTextBox2
        Me.txtFullDayHrs = New Landevel.UI.XpTextBox2
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnOK = New Landevel.UI.XpButton2
        Me.btnCancel = New Landevel.UI.XpButton2
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtStartTime = New Landevel.UI.XpDateTimePicker2
        Me.cmdTimeFormat = New Landevel.UI.XpComboBox2
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.tabSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSettings.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.chkPF, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkIsProductionBased, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.chkGrade, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCategory, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDesignation, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.chkDept, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ChkLocation, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkGratuity, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.chkOT, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkESIC, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPTax, 1, 9)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 13
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(362, 325)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'chkPF
        '
        Me.chkPF.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPF.Location = New System.Drawing.Point(23, 3)
        Me.chkPF.Name = "chkPF"
        Me.chkPF.Size = New System.Drawing.Size(149, 19)
        Me.chkPF.TabIndex = 0
        Me.chkPF.Text = "Provident Fund"
        '
        'chkIsProductionBased
        '
        Me.chkIsProductionBased.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkIsProductionBased.Location = New System.Drawing.Point(23, 303)
        Me.chkIsProductionBased.Name = "chkIsProductionBased"
        Me.chkIsProductionBased.Size = New System.Drawing.Size(183, 19)
        Me.chkIsProductionBased.TabIndex = 11
        Me.chkIsProductionBased.Text = "Is Production Based ?"
        '
        'chkGrade
        '
        Me.chkGrade.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkGrade.Location = New System.Drawing.Point(23, 183)
        Me.chkGrade.Name = "chkGrade"
        Me.chkGrade.Size = New System.Drawing.Size(71, 19)
        Me.chkGrade.TabIndex = 6
        Me.chkGrade.Text = "Grade"
        '
        'chkCategory
        '
        Me.chkCategory.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkCategory.Location = New System.Drawing.Point(23, 158)
        Me.chkCategory.Name = "chkCategory"
        Me.chkCategory.Size = New System.Drawing.Size(74, 19)
        Me.chkCategory.TabIndex = 5
        Me.chkCategory.Text = "Category"
        '
        'chkDesignation
        '
        Me.chkDesignation.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkDesignation.Location = New System.Drawing.Point(23, 133)
        Me.chkDesignation.Name = "chkDesignation"
        Me.chkDesignation.Size = New System.Drawing.Size(90, 19)
        Me.chkDesignation.TabIndex = 4
        Me.chkDesignation.Text = "Designation"
        '
        'chkDept
        '
        Me.chkDept.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkDept.Location = New System.Drawing.Point(23, 108)
        Me.chkDept.Name = "chkDept"
        Me.chkDept.Size = New System.Drawing.Size(96, 19)
        Me.chkDept.TabIndex = 3
        Me.chkDept.Text = "Department"
        '
        'ChkLocation
        '
        Me.ChkLocation.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkLocation.Location = New System.Drawing.Point(23, 83)
        Me.ChkLocation.Name = "ChkLocation"
        Me.ChkLocation.Size = New System.Drawing.Size(77, 19)
        Me.ChkLocation.TabIndex = 2
        Me.ChkLocation.Text = "Location"
        '
        'chkGratuity
        '
        Me.chkGratuity.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkGratuity.Location = New System.Drawing.Point(23, 208)
        Me.chkGratuity.Name = "chkGratuity"
        Me.chkGratuity.Size = New System.Drawing.Size(78, 19)
        Me.chkGratuity.TabIndex = 7
        Me.chkGratuity.Text = "Gratuity"
        '
        'chkOT
        '
        Me.chkOT.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkOT.Location = New System.Drawing.Point(23, 28)
        Me.chkOT.Name = "chkOT"
        Me.chkOT.Size = New System.Drawing.Size(126, 19)
        Me.chkOT.TabIndex = 1
        Me.chkOT.Text = "Over Time"
        '
        'chkESIC
        '
        Me.chkESIC.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkESIC.Location = New System.Drawing.Point(23, 53)
        Me.chkESIC.Name = "chkESIC"
        Me.chkESIC.Size = New System.Drawing.Size(149, 19)
        Me.chkESIC.TabIndex = 12
        Me.chkESIC.Text = "ESIC"
        '
        'chkPTax
        '
        Me.chkPTax.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPTax.Location = New System.Drawing.Point(23, 233)
        Me.chkPTax.Name = "chkPTax"
        Me.chkPTax.Size = New System.Drawing.Size(99, 19)
        Me.chkPTax.TabIndex = 8
        Me.chkPTax.Text = "Profession Tax"
        '
        'tabSettings
        '
        Me.tabSettings.Location = New System.Drawing.Point(0, 0)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedTabPage = Me.XtraTabPage1
        Me.tabSettings.Size = New System.Drawing.Size(380, 357)
        Me.tabSettings.TabIndex = 7
        Me.tabSettings.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.TableLayoutPanel1)
        Me.XtraTabPage1.Controls.Add(Me.dtFinancialYearFrom)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(375, 329)
        Me.XtraTabPage1.Text = "Features"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.cmdTimeFormat)
        Me.XtraTabPage2.Controls.Add(Me.dtStartTime)
        Me.XtraTabPage2.Controls.Add(Me.Label7)
        Me.XtraTabPage2.Controls.Add(Me.Label6)
        Me.XtraTabPage2.Controls.Add(Me.txtCompanyName)
        Me.XtraTabPage2.Controls.Add(Me.txtDaysForLeaveEncash)
        Me.XtraTabPage2.Controls.Add(Me.txtHalfDayHrs)
        Me.XtraTabPage2.Controls.Add(Me.txtFullDayHrs)
        Me.XtraTabPage2.Controls.Add(Me.Label1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(375, 329)
        Me.XtraTabPage2.Text = "Pay Slip Settings"
        '
        'dtFinancialYearFrom
        '
        Me.dtFinancialYearFrom.AddValueOnUserSelection = False
        Me.dtFinancialYearFrom.DataEntry = False
        Me.dtFinancialYearFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFinancialYearFrom.Location = New System.Drawing.Point(130, 191)
        Me.dtFinancialYearFrom.Name = "dtFinancialYearFrom"
        Me.dtFinancialYearFrom.Size = New System.Drawing.Size(100, 20)
        Me.dtFinancialYearFrom.TabIndex = 4
        Me.dtFinancialYearFrom.ToolTip = Nothing
        Me.dtFinancialYearFrom.ValueEntered = False
        Me.dtFinancialYearFrom.Visible = False
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(76, 9)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(295, 20)
        Me.txtCompanyName.TabIndex = 5
        Me.txtCompanyName.ToolTip = Nothing
        '
        'txtDaysForLeaveEncash
        '
        Me.txtDaysForLeaveEncash.Location = New System.Drawing.Point(118, 160)
        Me.txtDaysForLeaveEncash.Name = "txtDaysForLeaveEncash"
        Me.txtDaysForLeaveEncash.Size = New System.Drawing.Size(48, 20)
        Me.txtDaysForLeaveEncash.TabIndex = 0
        Me.txtDaysForLeaveEncash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDaysForLeaveEncash.ToolTip = Nothing
        '
        'txtHalfDayHrs
        '
        Me.txtHalfDayHrs.Location = New System.Drawing.Point(118, 99)
        Me.txtHalfDayHrs.Name = "txtHalfDayHrs"
        Me.txtHalfDayHrs.Size = New System.Drawing.Size(48, 20)
        Me.txtHalfDayHrs.TabIndex = 1
        Me.txtHalfDayHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHalfDayHrs.ToolTip = Nothing
        '
        'txtFullDayHrs
        '
        Me.txtFullDayHrs.Location = New System.Drawing.Point(118, 130)
        Me.txtFullDayHrs.Name = "txtFullDayHrs"
        Me.txtFullDayHrs.Size = New System.Drawing.Size(48, 20)
        Me.txtFullDayHrs.TabIndex = 2
        Me.txtFullDayHrs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtFullDayHrs.ToolTip = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Company : "
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(61, 160)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(244, 53)
        Me.TableLayoutPanel2.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Leave Encashment"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Half Day Hours"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Full Day Hours"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Financial Yr"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(229, 368)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(56, 33)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(303, 368)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 33)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "&Cancel"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(16, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Time Start"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(195, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Time Format :"
        '
        'dtStartTime
        '
        Me.dtStartTime.AddValueOnUserSelection = False
        Me.dtStartTime.CustomFormat = "HH : mm"
        Me.dtStartTime.DataEntry = False
        Me.dtStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtStartTime.Location = New System.Drawing.Point(76, 37)
        Me.dtStartTime.Name = "dtStartTime"
        Me.dtStartTime.ShowUpDown = True
        Me.dtStartTime.Size = New System.Drawing.Size(108, 20)
        Me.dtStartTime.TabIndex = 24
        Me.dtStartTime.ToolTip = Nothing
        Me.dtStartTime.ValueEntered = False
        '
        'cmdTimeFormat
        '
        Me.cmdTimeFormat.Location = New System.Drawing.Point(272, 37)
        Me.cmdTimeFormat.Name = "cmdTimeFormat"
        Me.cmdTimeFormat.Properties.Items.AddRange(New Object() {"12 Hours", "24 Hours"})
        Me.cmdTimeFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmdTimeFormat.Size = New System.Drawing.Size(99, 21)
        Me.cmdTimeFormat.TabIndex = 25
        Me.cmdTimeFormat.ToolTip = Nothing
        '
        'frmPayrollFeatures
        '
        Me.Appearance.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.ClientSize = New System.Drawing.Size(371, 408)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tabSettings)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPayrollFeatures"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Features"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.tabSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSettings.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage2.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkPF As Landevel.UI.XpCheckBox2
    Friend WithEvents chkIsProductionBased As Landevel.UI.XpCheckBox2
    Friend WithEvents chkGrade As Landevel.UI.XpCheckBox2
    Friend WithEvents chkCategory As Landevel.UI.XpCheckBox2
    Friend WithEvents chkDesignation As Landevel.UI.XpCheckBox2
    Friend WithEvents chkDept As Landevel.UI.XpCheckBox2
    Friend WithEvents ChkLocation As Landevel.UI.XpCheckBox2
    Friend WithEvents chkGratuity As Landevel.UI.XpCheckBox2
    Friend WithEvents chkOT As Landevel.UI.XpCheckBox2
    Friend WithEvents chkESIC As Landevel.UI.XpCheckBox2
    Friend WithEvents chkPTax As Landevel.UI.XpCheckBox2
    Friend WithEvents tabSettings As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents dtFinancialYearFrom As Landevel.UI.XpDateTimePicker2
    Friend WithEvents txtCompanyName As Landevel.UI.XpTextBox2
    Friend WithEvents txtDaysForLeaveEncash As Landevel.UI.XpTextBox2
    Friend WithEvents txtHalfDayHrs As Landevel.UI.XpTextBox2
    Friend WithEvents txtFullDayHrs As Landevel.UI.XpTextBox2
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOK As Landevel.UI.XpButton2
    Friend WithEvents btnCancel As Landevel.UI.XpButton2
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtStartTime As Landevel.UI.XpDateTimePicker2
    Friend WithEvents cmdTimeFormat As Landevel.UI.XpComboBox2
End Class
