Partial Class DlgCRDayBook
    Inherits BELMEVEL.Reports.BaseDlgReportCustomize

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TabControlExt2 As Syncfusion.Windows.Forms.Tools.TabControlAdv
    Friend WithEvents TabPageExt1 As Syncfusion.Windows.Forms.Tools.TabPageAdv
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CboLedgerName As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents ChkDescription As Landevel.UI.XpCheckBox
    Private WithEvents ChkNarration As Landevel.UI.XpCheckBox
    Private WithEvents ChkBillwiseDetail As Landevel.UI.XpCheckBox
    Private WithEvents ChkCostCentre As Landevel.UI.XpCheckBox
    Private WithEvents ChkInventory As Landevel.UI.XpCheckBox
    Private WithEvents ChkEnteredBy As Landevel.UI.XpCheckBox
    Private WithEvents ChkForex As Landevel.UI.XpCheckBox
    Private WithEvents ChkDetailed As Landevel.UI.XpCheckBox
    Private WithEvents ChkColumnarRegister As Landevel.UI.XpCheckBox
    Friend WithEvents ChkExtract As Landevel.UI.XpCheckBox
    Friend WithEvents CboAppearence As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents CboSorting As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents CboVouchers As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents cboTypeOfEntriesToShow As BELMEVEL.UI.Controls.AutoCompleteCombo
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents lblMethodOfBalancing As System.Windows.Forms.Label
    Friend WithEvents cboMethodOfBalancing As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents CboVoucherType As BELMEVEL.UI.Controls.AutoCompleteCombo

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TabControlExt2 = New Syncfusion.Windows.Forms.Tools.TabControlAdv
        Me.TabPageExt1 = New Syncfusion.Windows.Forms.Tools.TabPageAdv
        Me.lblMethodOfBalancing = New System.Windows.Forms.Label
        Me.ChkDescription = New Landevel.UI.XpCheckBox
        Me.ChkNarration = New Landevel.UI.XpCheckBox
        Me.ChkBillwiseDetail = New Landevel.UI.XpCheckBox
        Me.ChkCostCentre = New Landevel.UI.XpCheckBox
        Me.ChkInventory = New Landevel.UI.XpCheckBox
        Me.ChkEnteredBy = New Landevel.UI.XpCheckBox
        Me.ChkForex = New Landevel.UI.XpCheckBox
        Me.ChkDetailed = New Landevel.UI.XpCheckBox
        Me.ChkColumnarRegister = New Landevel.UI.XpCheckBox
        Me.ChkExtract = New Landevel.UI.XpCheckBox
        Me.CboAppearence = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.CboSorting = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.CboVouchers = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.cboTypeOfEntriesToShow = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.CboLedgerName = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboMethodOfBalancing = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.CboVoucherType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlExt2.SuspendLayout()
        Me.TabPageExt1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnFont
        '
        Me.BtnFont.Location = New System.Drawing.Point(133, 239)
        Me.BtnFont.Name = "BtnFont"
        Me.BtnFont.TabIndex = 2
        '
        'TabControlExt2
        '
        Me.TabControlExt2.Controls.Add(Me.TabPageExt1)
        Me.TabControlExt2.Location = New System.Drawing.Point(-2, 2)
        Me.TabControlExt2.Name = "TabControlExt2"
        Me.TabControlExt2.SelectedIndex = 0
        Me.TabControlExt2.SelectedTab = Me.TabPageExt1
        Me.TabControlExt2.Size = New System.Drawing.Size(312, 210)
        Me.TabControlExt2.TabIndex = 39
        '
        'TabPageExt1
        '
        Me.TabPageExt1.Controls.Add(Me.lblMethodOfBalancing)
        Me.TabPageExt1.Controls.Add(Me.ChkDescription)
        Me.TabPageExt1.Controls.Add(Me.ChkNarration)
        Me.TabPageExt1.Controls.Add(Me.ChkBillwiseDetail)
        Me.TabPageExt1.Controls.Add(Me.ChkCostCentre)
        Me.TabPageExt1.Controls.Add(Me.ChkInventory)
        Me.TabPageExt1.Controls.Add(Me.ChkEnteredBy)
        Me.TabPageExt1.Controls.Add(Me.ChkForex)
        Me.TabPageExt1.Controls.Add(Me.ChkDetailed)
        Me.TabPageExt1.Controls.Add(Me.ChkColumnarRegister)
        Me.TabPageExt1.Controls.Add(Me.ChkExtract)
        Me.TabPageExt1.Controls.Add(Me.CboAppearence)
        Me.TabPageExt1.Controls.Add(Me.CboSorting)
        Me.TabPageExt1.Controls.Add(Me.CboVouchers)
        Me.TabPageExt1.Controls.Add(Me.cboTypeOfEntriesToShow)
        Me.TabPageExt1.Controls.Add(Me.Label1)
        Me.TabPageExt1.Controls.Add(Me.TableLayoutPanel1)
        Me.TabPageExt1.Controls.Add(Me.cboMethodOfBalancing)
        Me.TabPageExt1.Controls.Add(Me.CboVoucherType)
        Me.TabPageExt1.Location = New System.Drawing.Point(1, 20)
        Me.TabPageExt1.Name = "TabPageExt1"
        Me.TabPageExt1.Size = New System.Drawing.Size(310, 189)
        Me.TabPageExt1.TabIndex = 0
        Me.TabPageExt1.Text = "Day Book"
        Me.TabPageExt1.ThemesEnabled = True
        '
        'lblMethodOfBalancing
        '
        Me.lblMethodOfBalancing.Location = New System.Drawing.Point(21, 68)
        Me.lblMethodOfBalancing.Name = "lblMethodOfBalancing"
        Me.lblMethodOfBalancing.Size = New System.Drawing.Size(112, 14)
        Me.lblMethodOfBalancing.TabIndex = 149
        Me.lblMethodOfBalancing.Text = "Method of Balancing:"
        Me.lblMethodOfBalancing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkDescription
        '
        Me.ChkDescription.BackColor = System.Drawing.Color.Transparent
        Me.ChkDescription.Location = New System.Drawing.Point(159, 135)
        Me.ChkDescription.Name = "ChkDescription"
        Me.ChkDescription.Size = New System.Drawing.Size(115, 16)
        Me.ChkDescription.TabIndex = 11
        Me.ChkDescription.Text = "De&scription"
        Me.ChkDescription.UseVisualStyleBackColor = False
        '
        'ChkNarration
        '
        Me.ChkNarration.BackColor = System.Drawing.Color.Transparent
        Me.ChkNarration.Location = New System.Drawing.Point(23, 135)
        Me.ChkNarration.Name = "ChkNarration"
        Me.ChkNarration.Size = New System.Drawing.Size(115, 16)
        Me.ChkNarration.TabIndex = 11
        Me.ChkNarration.Text = "&Narration"
        Me.ChkNarration.UseVisualStyleBackColor = False
        '
        'ChkBillwiseDetail
        '
        Me.ChkBillwiseDetail.BackColor = System.Drawing.Color.Transparent
        Me.ChkBillwiseDetail.Location = New System.Drawing.Point(159, 114)
        Me.ChkBillwiseDetail.Name = "ChkBillwiseDetail"
        Me.ChkBillwiseDetail.Size = New System.Drawing.Size(115, 16)
        Me.ChkBillwiseDetail.TabIndex = 11
        Me.ChkBillwiseDetail.Text = "&Billwise Detail"
        Me.ChkBillwiseDetail.UseVisualStyleBackColor = False
        '
        'ChkCostCentre
        '
        Me.ChkCostCentre.BackColor = System.Drawing.Color.Transparent
        Me.ChkCostCentre.Location = New System.Drawing.Point(23, 114)
        Me.ChkCostCentre.Name = "ChkCostCentre"
        Me.ChkCostCentre.Size = New System.Drawing.Size(115, 16)
        Me.ChkCostCentre.TabIndex = 11
        Me.ChkCostCentre.Text = "&Cost Centre"
        Me.ChkCostCentre.UseVisualStyleBackColor = False
        '
        'ChkInventory
        '
        Me.ChkInventory.BackColor = System.Drawing.Color.Transparent
        Me.ChkInventory.Location = New System.Drawing.Point(23, 93)
        Me.ChkInventory.Name = "ChkInventory"
        Me.ChkInventory.Size = New System.Drawing.Size(115, 16)
        Me.ChkInventory.TabIndex = 11
        Me.ChkInventory.Text = "I&nventory Info"
        Me.ChkInventory.UseVisualStyleBackColor = False
        '
        'ChkEnteredBy
        '
        Me.ChkEnteredBy.BackColor = System.Drawing.Color.Transparent
        Me.ChkEnteredBy.Location = New System.Drawing.Point(159, 93)
        Me.ChkEnteredBy.Name = "ChkEnteredBy"
        Me.ChkEnteredBy.Size = New System.Drawing.Size(115, 16)
        Me.ChkEnteredBy.TabIndex = 11
        Me.ChkEnteredBy.Text = "E&ntered By"
        Me.ChkEnteredBy.UseVisualStyleBackColor = False
        '
        'ChkForex
        '
        Me.ChkForex.BackColor = System.Drawing.Color.Transparent
        Me.ChkForex.Location = New System.Drawing.Point(23, 156)
        Me.ChkForex.Name = "ChkForex"
        Me.ChkForex.Size = New System.Drawing.Size(115, 16)
        Me.ChkForex.TabIndex = 11
        Me.ChkForex.Text = "F&orex Values"
        Me.ChkForex.UseVisualStyleBackColor = False
        '
        'ChkDetailed
        '
        Me.ChkDetailed.BackColor = System.Drawing.Color.Transparent
        Me.ChkDetailed.Location = New System.Drawing.Point(23, 177)
        Me.ChkDetailed.Name = "ChkDetailed"
        Me.ChkDetailed.Size = New System.Drawing.Size(115, 16)
        Me.ChkDetailed.TabIndex = 11
        Me.ChkDetailed.Text = "Det&ailed"
        Me.ChkDetailed.UseVisualStyleBackColor = False
        '
        'ChkColumnarRegister
        '
        Me.ChkColumnarRegister.BackColor = System.Drawing.Color.Transparent
        Me.ChkColumnarRegister.Location = New System.Drawing.Point(159, 176)
        Me.ChkColumnarRegister.Name = "ChkColumnarRegister"
        Me.ChkColumnarRegister.Size = New System.Drawing.Size(115, 16)
        Me.ChkColumnarRegister.TabIndex = 11
        Me.ChkColumnarRegister.Text = "Co&lumnar Register"
        Me.ChkColumnarRegister.UseVisualStyleBackColor = False
        '
        'ChkExtract
        '
        Me.ChkExtract.BackColor = System.Drawing.Color.Transparent
        Me.ChkExtract.Location = New System.Drawing.Point(159, 156)
        Me.ChkExtract.Name = "ChkExtract"
        Me.ChkExtract.Size = New System.Drawing.Size(80, 16)
        Me.ChkExtract.TabIndex = 11
        Me.ChkExtract.Text = "&Extract"
        Me.ChkExtract.UseVisualStyleBackColor = False
        '
        'CboAppearence
        '
        Me.CboAppearence.BackColor = System.Drawing.SystemColors.Window
        Me.CboAppearence.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboAppearence.Location = New System.Drawing.Point(135, 3)
        Me.CboAppearence.MaxLength = 32767
        Me.CboAppearence.Name = "CboAppearence"
        Me.CboAppearence.ReadOnly = False
        Me.CboAppearence.SelectedItem = Nothing
        Me.CboAppearence.SelectionStart = 0
        Me.CboAppearence.Size = New System.Drawing.Size(111, 21)
        Me.CboAppearence.TabIndex = 29
        Me.CboAppearence.Tag = ""
        '
        'CboSorting
        '
        Me.CboSorting.BackColor = System.Drawing.SystemColors.Window
        Me.CboSorting.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboSorting.Location = New System.Drawing.Point(135, 22)
        Me.CboSorting.MaxLength = 32767
        Me.CboSorting.Name = "CboSorting"
        Me.CboSorting.ReadOnly = False
        Me.CboSorting.SelectedItem = Nothing
        Me.CboSorting.SelectionStart = 0
        Me.CboSorting.Size = New System.Drawing.Size(111, 21)
        Me.CboSorting.TabIndex = 2
        Me.CboSorting.Tag = ""
        '
        'CboVouchers
        '
        Me.CboVouchers.BackColor = System.Drawing.SystemColors.Window
        Me.CboVouchers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboVouchers.Location = New System.Drawing.Point(135, 88)
        Me.CboVouchers.MaxLength = 32767
        Me.CboVouchers.Name = "CboVouchers"
        Me.CboVouchers.ReadOnly = False
        Me.CboVouchers.SelectedItem = Nothing
        Me.CboVouchers.SelectionStart = 0
        Me.CboVouchers.Size = New System.Drawing.Size(111, 21)
        Me.CboVouchers.TabIndex = 134
        Me.CboVouchers.Tag = ""
        '
        'cboTypeOfEntriesToShow
        '
        Me.cboTypeOfEntriesToShow.BackColor = System.Drawing.SystemColors.Window
        Me.cboTypeOfEntriesToShow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboTypeOfEntriesToShow.Location = New System.Drawing.Point(135, 45)
        Me.cboTypeOfEntriesToShow.MaxLength = 32767
        Me.cboTypeOfEntriesToShow.Name = "cboTypeOfEntriesToShow"
        Me.cboTypeOfEntriesToShow.ReadOnly = False
        Me.cboTypeOfEntriesToShow.SelectedItem = Nothing
        Me.cboTypeOfEntriesToShow.SelectionStart = 0
        Me.cboTypeOfEntriesToShow.Size = New System.Drawing.Size(111, 21)
        Me.cboTypeOfEntriesToShow.TabIndex = 132
        Me.cboTypeOfEntriesToShow.Tag = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(21, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Sorting:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.CboLedgerName, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 112)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(60, 31)
        Me.TableLayoutPanel1.TabIndex = 33
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Location = New System.Drawing.Point(3, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(24, 11)
        Me.Label7.TabIndex = 30
        Me.Label7.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(33, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 11)
        Me.Label6.TabIndex = 31
        Me.Label6.Visible = False
        '
        'CboLedgerName
        '
        Me.CboLedgerName.BackColor = System.Drawing.SystemColors.Window
        Me.CboLedgerName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TableLayoutPanel1.SetColumnSpan(Me.CboLedgerName, 2)
        Me.CboLedgerName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboLedgerName.Location = New System.Drawing.Point(3, 16)
        Me.CboLedgerName.MaxLength = 32767
        Me.CboLedgerName.Name = "CboLedgerName"
        Me.CboLedgerName.ReadOnly = False
        Me.CboLedgerName.SelectedItem = Nothing
        Me.CboLedgerName.SelectionStart = 0
        Me.CboLedgerName.Size = New System.Drawing.Size(54, 21)
        Me.CboLedgerName.TabIndex = 3
        Me.CboLedgerName.Tag = ""
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Location = New System.Drawing.Point(33, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 13)
        Me.Label4.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 11)
        Me.Label8.TabIndex = 30
        Me.Label8.Visible = False
        '
        'cboMethodOfBalancing
        '
        Me.cboMethodOfBalancing.BackColor = System.Drawing.SystemColors.Window
        Me.cboMethodOfBalancing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMethodOfBalancing.Location = New System.Drawing.Point(135, 66)
        Me.cboMethodOfBalancing.MaxLength = 32767
        Me.cboMethodOfBalancing.Name = "cboMethodOfBalancing"
        Me.cboMethodOfBalancing.ReadOnly = False
        Me.cboMethodOfBalancing.SelectedItem = Nothing
        Me.cboMethodOfBalancing.SelectionStart = 0
        Me.cboMethodOfBalancing.Size = New System.Drawing.Size(111, 21)
        Me.cboMethodOfBalancing.TabIndex = 150
        Me.cboMethodOfBalancing.Tag = ""
        '
        'CboVoucherType
        '
        Me.CboVoucherType.BackColor = System.Drawing.SystemColors.Window
        Me.CboVoucherType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CboVoucherType.Location = New System.Drawing.Point(135, 5)
        Me.CboVoucherType.MaxLength = 32767
        Me.CboVoucherType.Name = "CboVoucherType"
        Me.CboVoucherType.ReadOnly = False
        Me.CboVoucherType.SelectedItem = Nothing
        Me.CboVoucherType.SelectionStart = 0
        Me.CboVoucherType.Size = New System.Drawing.Size(111, 21)
        Me.CboVoucherType.TabIndex = 0
        Me.CboVoucherType.Tag = ""
        '
        'DlgCRDayBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(310, 232)
        Me.Controls.Add(Me.TabControlExt2)
        Me.Name = "DlgCRDayBook"
        Me.TabText = "Day Book"
        Me.Text = "Day Book"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Controls.SetChildIndex(Me.TabControlExt2, 0)
        CType(Me.TabControlExt2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlExt2.ResumeLayout(False)
        Me.TabPageExt1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
