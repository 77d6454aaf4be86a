#Region "Namespace Imports"

Imports Microsoft.VisualBasic.Compatibility

#End Region

Partial Class frmVoucherType
    Inherits MasterBaseNew

#Region "Windows Form Designer generated code"
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents txt2_Width As Landevel.UI.XpTextBoxFilter
    Private WithEvents txt2_StartNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents cmbNoMethod As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lbl1_ClassName As System.Windows.Forms.Label
    Private WithEvents lbl2_Width As System.Windows.Forms.Label
    Private WithEvents lbl2_StartNo As System.Windows.Forms.Label
    Private WithEvents lbl_NoMethod As System.Windows.Forms.Label
    Friend WithEvents grdRestart As GridExtensions.DataEntryGrid
    Friend WithEvents grdPrefix As GridExtensions.DataEntryGrid
    Friend WithEvents grdSuffix As GridExtensions.DataEntryGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents grdClass As GridExtensions.DataEntryGrid
    Private WithEvents Chk1_Optional As Landevel.UI.XpCheckBox
    Private WithEvents Chk1_Receipt As Landevel.UI.XpCheckBox
    Private WithEvents chkMfgJournal As Landevel.UI.XpCheckBox
    Private WithEvents Chk_EffDate As Landevel.UI.XpCheckBox
    Private WithEvents Chk_Print As Landevel.UI.XpCheckBox
    Private WithEvents Chk_EachEntry As Landevel.UI.XpCheckBox
    Private WithEvents Chk_Narration As Landevel.UI.XpCheckBox
    Private WithEvents Chk2_Prefill As Landevel.UI.XpCheckBox
    Private WithEvents Chk2_Duplicates As Landevel.UI.XpCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlDeclaration As System.Windows.Forms.Panel
    Friend WithEvents txtName As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Friend WithEvents lbl_Type As System.Windows.Forms.Label
    Friend WithEvents cmbType As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents txtAbbreviation As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblAbbreviation As System.Windows.Forms.Label
    Friend WithEvents txtDefaultPrintTitle As Landevel.UI.XpTextBoxFilter
    Friend WithEvents txtDeclaration As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkUseForDealerExcise As Landevel.UI.XpCheckBox
    Private WithEvents chkUseForPOS As Landevel.UI.XpCheckBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblDefaultPrinter As System.Windows.Forms.Label
    Private WithEvents cboDefaultPrinter As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdPrintTemplateName As Landevel.UI.XpButton
    Friend WithEvents txtPrintTemplateName As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkPromptBeforePrint As Landevel.UI.XpCheckBox
    Private WithEvents chkUseForExciseManufacturing As Landevel.UI.XpCheckBox
    Friend WithEvents lblNoOfCopies As System.Windows.Forms.Label
    Friend WithEvents txtNoOfCopies As Landevel.UI.XpTextBoxFilter
    Private WithEvents chkUseForProcessJournal As Landevel.UI.XpCheckBox
    Private WithEvents chkHideAdditional As Landevel.UI.XpCheckBox
    Private WithEvents chkHideRate As Landevel.UI.XpCheckBox
    Friend WithEvents lblDefaultPrintTitle As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txt2_Width = New Landevel.UI.XpTextBoxFilter()
        Me.txt2_StartNo = New Landevel.UI.XpTextBoxFilter()
        Me.cmbNoMethod = New BELMEVEL.UI.Controls.AutoCompleteCombo()
        Me.lbl1_ClassName = New System.Windows.Forms.Label()
        Me.lbl2_Width = New System.Windows.Forms.Label()
        Me.lbl2_StartNo = New System.Windows.Forms.Label()
        Me.lbl_NoMethod = New System.Windows.Forms.Label()
        Panel1 = New System.Windows.Forms.Panel
        Panel5 = New System.Windows.Forms.Panel
        grdClass = New GridExtensions.DataEntryGrid
        Panel2 = New System.Windows.Forms.Panel
        grdPrefix = New GridExtensions.DataEntryGrid
        grdSuffix = New GridExtensions.DataEntryGrid
        grdRestart = New GridExtensions.DataEntryGrid
        Label1 = New System.Windows.Forms.Label
        Label3 = New System.Windows.Forms.Label
        Panel3 = New System.Windows.Forms.Panel
        pnlDeclaration = New System.Windows.Forms.Panel
        txtName = New Landevel.UI.XpTextBoxFilter
        lbl_VoucherTypeName = New System.Windows.Forms.Label
        lbl_Type = New System.Windows.Forms.Label
        cmbType = New BELMEVEL.UI.Controls.AutoCompleteCombo
        txtAbbreviation = New Landevel.UI.XpTextBoxFilter
        lblAbbreviation = New System.Windows.Forms.Label
        txtDefaultPrintTitle = New Landevel.UI.XpTextBoxFilter
        txtDeclaration = New Landevel.UI.XpTextBoxFilter
        TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        lblDefaultPrinter = New System.Windows.Forms.Label
        cboDefaultPrinter = New BELMEVEL.UI.Controls.AutoCompleteCombo
        cmdPrintTemplateName = New Landevel.UI.XpButton
        txtPrintTemplateName = New Landevel.UI.XpTextBoxFilter
        lblNoOfCopies = New System.Windows.Forms.Label
        txtNoOfCopies = New Landevel.UI.XpTextBoxFilter
        lblDefaultPrintTitle = New System.Windows.Forms.Label
        Chk1_Optional = New Landevel.UI.XpCheckBox
        Chk1_Receipt = New Landevel.UI.XpCheckBox
        chkMfgJournal = New Landevel.UI.XpCheckBox
        Chk_EffDate = New Landevel.UI.XpCheckBox
        Chk_Print = New Landevel.UI.XpCheckBox
        Chk_EachEntry = New Landevel.UI.XpCheckBox
        Chk_Narration = New Landevel.UI.XpCheckBox
        Chk2_Prefill = New Landevel.UI.XpCheckBox
        Chk2_Duplicates = New Landevel.UI.XpCheckBox
        chkUseForDealerExcise = New Landevel.UI.XpCheckBox
        chkUseForPOS = New Landevel.UI.XpCheckBox
        chkPromptBeforePrint = New Landevel.UI.XpCheckBox
        chkUseForExciseManufacturing = New Landevel.UI.XpCheckBox
        chkUseForProcessJournal = New Landevel.UI.XpCheckBox
        chkHideAdditional = New Landevel.UI.XpCheckBox
        chkHideRate = New Landevel.UI.XpCheckBox
        Panel1.SuspendLayout()
        Panel5.SuspendLayout()
        CType(grdClass, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel2.SuspendLayout()
        CType(grdPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdRestart, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel3.SuspendLayout()
        pnlDeclaration.SuspendLayout()
        TableLayoutPanel1.SuspendLayout()
        SuspendLayout()
        '
        'txt2_Width
        '
        Me.txt2_Width.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt2_Width.Location = New System.Drawing.Point(210, 50)
        Me.txt2_Width.MaxLength = 1
        Me.txt2_Width.Name = "txt2_Width"
        Me.txt2_Width.Size = New System.Drawing.Size(20, 20)
        Me.txt2_Width.TabIndex = 15
        Me.txt2_Width.Visible = True
        '
        'txt2_StartNo
        '
        Me.txt2_StartNo.BackColor = System.Drawing.SystemColors.Window
        Me.txt2_StartNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txt2_StartNo.ForeColor = System.Drawing.Color.Black
        Me.txt2_StartNo.Location = New System.Drawing.Point(96, 50)
        Me.txt2_StartNo.MaxLength = 1
        Me.txt2_StartNo.Name = "txt2_StartNo"
        Me.txt2_StartNo.Size = New System.Drawing.Size(20, 20)
        Me.txt2_StartNo.TabIndex = 14
        Me.txt2_StartNo.Visible = True
        '
        'cmbNoMethod
        '
        Me.cmbNoMethod.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNoMethod.Caption = ""
        Me.cmbNoMethod.CaptionHeight = 17
        Me.cmbNoMethod.CausesValidation = False
        Me.cmbNoMethod.Columns = CType(0, Short)
        Me.cmbNoMethod.CurrentTable = Nothing
        Me.cmbNoMethod.DataSource = Nothing
        Me.cmbNoMethod.DisplayMember = ""
        Me.cmbNoMethod.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.cmbNoMethod.DropDownWidth = 119
        Me.cmbNoMethod.Enabled = False
        Me.cmbNoMethod.ForeColor = System.Drawing.Color.Black
        Me.cmbNoMethod.GridLineColor = System.Drawing.SystemColors.Control
        Me.cmbNoMethod.Hierarchy = CType(0, Short)
        Me.cmbNoMethod.Location = New System.Drawing.Point(320, 56)
        Me.cmbNoMethod.Name = "cmbNoMethod"
        Me.cmbNoMethod.NullText = ""
        Me.cmbNoMethod.NumberFormatInfoMember = Nothing
        Me.cmbNoMethod.Probation = False
        Me.cmbNoMethod.ReadOnly = False
        Me.cmbNoMethod.RowHeadersVisible = False
        Me.cmbNoMethod.SelectedIndex = -1
        Me.cmbNoMethod.Size = New System.Drawing.Size(312, 16)
        Me.cmbNoMethod.TabIndex = 18
        Me.cmbNoMethod.Text = ""
        Me.cmbNoMethod.ValueMember = ""
        '
        'lbl1_ClassName
        '
        Me.lbl1_ClassName.Location = New System.Drawing.Point(0, 2)
        Me.lbl1_ClassName.Name = "lbl1_ClassName"
        Me.lbl1_ClassName.Size = New System.Drawing.Size(264, 32)
        Me.lbl1_ClassName.TabIndex = 29
        '
        'lbl2_Width
        '
        Me.lbl2_Width.Location = New System.Drawing.Point(0, 48)
        Me.lbl2_Width.Name = "lbl2_Width"
        Me.lbl2_Width.Size = New System.Drawing.Size(90, 24)
        Me.lbl2_Width.TabIndex = 31
        Me.lbl2_Width.Text = "Width"
        '
        'lbl2_StartNo
        '
        Me.lbl2_StartNo.Location = New System.Drawing.Point(0, 48)
        Me.lbl2_StartNo.Name = "lbl2_StartNo"
        Me.lbl2_StartNo.Size = New System.Drawing.Size(90, 24)
        Me.lbl2_StartNo.TabIndex = 32
        Me.lbl2_StartNo.Text = "Start No."
        '
        'lbl_NoMethod
        '
        Me.lbl_NoMethod.Location = New System.Drawing.Point(214, 58)
        Me.lbl_NoMethod.Name = "lbl_NoMethod"
        Me.lbl_NoMethod.Size = New System.Drawing.Size(100, 13)
        Me.lbl_NoMethod.TabIndex = 17
        Me.lbl_NoMethod.Text = "&Numbering Method :"
        Me.lbl_NoMethod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Panel1.Controls.Add(Me.lbl_NoMethod)
        Panel1.Controls.Add(Me.cmbNoMethod)
        Panel1.Controls.Add(Panel5)
        Panel1.Location = New System.Drawing.Point(0, 337)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(695, 88)
        Panel1.TabIndex = 3
        '
        'Panel5
        '
        Panel5.Controls.Add(grdClass)
        Panel5.Controls.Add(Me.lbl1_ClassName)
        Panel5.Controls.Add(Me.txt2_Width)
        Panel5.Controls.Add(Me.txt2_StartNo)
        Panel5.Controls.Add(Me.lbl2_StartNo)
        Panel5.Controls.Add(Me.lbl2_Width)
        Panel5.Location = New System.Drawing.Point(12, 5)
        Panel5.Name = "Panel5"
        Panel5.Size = New System.Drawing.Size(260, 80)
        Panel5.TabIndex = 0
        Panel5.Visible = False
        '
        'grdClass
        '
        grdClass.Location = New System.Drawing.Point(0, 34)
        grdClass.Name = "grdClass"
        grdClass.Size = New System.Drawing.Size(258, 16)
        grdClass.TabIndex = 30
        grdClass.Text = "DataEntryGrid1"
        '
        'Panel2
        '
        Panel2.Controls.Add(grdPrefix)
        Panel2.Controls.Add(grdSuffix)
        Panel2.Controls.Add(grdRestart)
        Panel2.Controls.Add(Label1)
        Panel2.Location = New System.Drawing.Point(0, 152)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(693, 150)
        Panel2.TabIndex = 0
        '
        'grdPrefix
        '
        grdPrefix.DataMember = Nothing
        grdPrefix.Location = New System.Drawing.Point(10, 22)
        grdPrefix.Name = "grdPrefix"
        grdPrefix.Size = New System.Drawing.Size(165, 124)
        grdPrefix.TabIndex = 4
        grdPrefix.Text = "DataEntryGrid1"
        '
        'grdSuffix
        '
        grdSuffix.DataMember = Nothing
        grdSuffix.Location = New System.Drawing.Point(181, 22)
        grdSuffix.Name = "grdSuffix"
        grdSuffix.Size = New System.Drawing.Size(274, 124)
        grdSuffix.TabIndex = 2
        grdSuffix.Text = "DataEntryGrid1"
        '
        'grdRestart
        '
        grdRestart.DataMember = Nothing
        grdRestart.Location = New System.Drawing.Point(461, 22)
        grdRestart.Name = "grdRestart"
        grdRestart.Size = New System.Drawing.Size(274, 124)
        grdRestart.TabIndex = 6
        grdRestart.Text = "DataEntryGrid1"
        '
        'Label1
        '
        Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(241, Byte), Integer))
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.Location = New System.Drawing.Point(0, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(693, 21)
        Label1.TabIndex = 3
        Label1.Text = "Suffix, Prefix, Restart"
        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(241, Byte), Integer))
        Label3.Dock = System.Windows.Forms.DockStyle.Top
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(761, 20)
        Label3.TabIndex = 2
        Label3.Text = "Declaration"
        Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Panel3.Controls.Add(Label3)
        Panel3.Location = New System.Drawing.Point(0, 100)
        Panel3.Name = "Panel3"
        Panel3.Size = New System.Drawing.Size(761, 20)
        Panel3.TabIndex = 0
        '
        'pnlDeclaration
        '
        pnlDeclaration.AutoScroll = True
        pnlDeclaration.Controls.Add(Panel3)
        pnlDeclaration.Controls.Add(Panel2)
        pnlDeclaration.Controls.Add(Panel1)
        pnlDeclaration.Location = New System.Drawing.Point(0, 236)
        pnlDeclaration.Name = "pnlDeclaration"
        pnlDeclaration.Size = New System.Drawing.Size(695, 425)
        pnlDeclaration.TabIndex = 2
        '
        'txtName
        '
        txtName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        txtName.Location = New System.Drawing.Point(142, 3)
        txtName.Name = "txtName"
        txtName.Size = New System.Drawing.Size(531, 20)
        txtName.TabIndex = 1
        '
        'lbl_VoucherTypeName
        '
        lbl_VoucherTypeName.Location = New System.Drawing.Point(0, 3)
        lbl_VoucherTypeName.Name = "lbl_VoucherTypeName"
        lbl_VoucherTypeName.Size = New System.Drawing.Size(137, 20)
        lbl_VoucherTypeName.TabIndex = 0
        lbl_VoucherTypeName.Text = "Voucher Type Nam&e :"
        lbl_VoucherTypeName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Type
        '
        lbl_Type.Location = New System.Drawing.Point(0, 33)
        lbl_Type.Name = "lbl_Type"
        lbl_Type.Size = New System.Drawing.Size(137, 20)
        lbl_Type.TabIndex = 6
        lbl_Type.Text = "Ty&pe Of Voucher :"
        lbl_Type.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbType
        '
        cmbType.BackColor = System.Drawing.SystemColors.Window
        cmbType.CaptionHeight = 17
        cmbType.CausesValidation = False
        cmbType.Columns = CType(0, Short)
        cmbType.CurrentTable = Nothing
        cmbType.DataSource = Nothing
        cmbType.DisplayMember = ""
        cmbType.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        cmbType.DropDownWidth = 529
        cmbType.ForeColor = System.Drawing.Color.Black
        cmbType.GridLineColor = System.Drawing.SystemColors.Control
        cmbType.Hierarchy = CType(0, Short)
        cmbType.Location = New System.Drawing.Point(142, 33)
        cmbType.Name = "cmbType"
        cmbType.NullText = ""
        cmbType.NumberFormatInfoMember = Nothing
        cmbType.Probation = False
        cmbType.ReadOnly = False
        cmbType.RowHeadersVisible = False
        cmbType.SelectedIndex = -1
        cmbType.Size = New System.Drawing.Size(531, 16)
        cmbType.TabIndex = 7
        cmbType.Text = ""
        cmbType.ValueMember = ""
        '
        'txtAbbreviation
        '
        txtAbbreviation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        txtAbbreviation.Location = New System.Drawing.Point(142, 63)
        txtAbbreviation.MaxLength = 3
        txtAbbreviation.Name = "txtAbbreviation"
        txtAbbreviation.Size = New System.Drawing.Size(95, 20)
        txtAbbreviation.TabIndex = 9
        '
        'lblAbbreviation
        '
        lblAbbreviation.BackColor = System.Drawing.SystemColors.Control
        lblAbbreviation.ForeColor = System.Drawing.Color.Black
        lblAbbreviation.Location = New System.Drawing.Point(0, 63)
        lblAbbreviation.Name = "lblAbbreviation"
        lblAbbreviation.Size = New System.Drawing.Size(137, 20)
        lblAbbreviation.TabIndex = 8
        lblAbbreviation.Text = "&Abbreviation :"
        lblAbbreviation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDefaultPrintTitle
        '
        txtDefaultPrintTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        txtDefaultPrintTitle.Location = New System.Drawing.Point(142, 123)
        txtDefaultPrintTitle.Name = "txtDefaultPrintTitle"
        txtDefaultPrintTitle.Size = New System.Drawing.Size(531, 20)
        txtDefaultPrintTitle.TabIndex = 13
        '
        'txtDeclaration
        '
        txtDeclaration.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        txtDeclaration.Location = New System.Drawing.Point(142, 183)
        txtDeclaration.Name = "txtDeclaration"
        txtDeclaration.Size = New System.Drawing.Size(531, 20)
        txtDeclaration.TabIndex = 17
        txtDeclaration.Visible = False
        '
        'TableLayoutPanel1
        '
        TableLayoutPanel1.ColumnCount = 2
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.8!))
        TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 79.2!))
        TableLayoutPanel1.Controls.Add(cmdPrintTemplateName, 0, 1)
        TableLayoutPanel1.Controls.Add(txtPrintTemplateName, 1, 1)
        TableLayoutPanel1.Controls.Add(lblDefaultPrinter, 0, 0)
        TableLayoutPanel1.Controls.Add(cboDefaultPrinter, 1, 0)
        TableLayoutPanel1.Location = New System.Drawing.Point(0, 176)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 4
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        TableLayoutPanel1.Size = New System.Drawing.Size(673, 48)
        TableLayoutPanel1.TabIndex = 15
        '
        'lblDefaultPrinter
        '
        lblDefaultPrinter.BackColor = System.Drawing.SystemColors.Control
        lblDefaultPrinter.ForeColor = System.Drawing.Color.Black
        lblDefaultPrinter.Location = New System.Drawing.Point(3, 3)
        lblDefaultPrinter.Name = "lblDefaultPrinter"
        lblDefaultPrinter.Size = New System.Drawing.Size(137, 14)
        lblDefaultPrinter.TabIndex = 14
        lblDefaultPrinter.Text = "Default &Printer :"
        '
        'cboDefaultPrinter
        '
        cboDefaultPrinter.BackColor = System.Drawing.SystemColors.Window
        cboDefaultPrinter.Caption = ""
        cboDefaultPrinter.CaptionHeight = 17
        cboDefaultPrinter.CausesValidation = False
        cboDefaultPrinter.Columns = CType(0, Short)
        cboDefaultPrinter.CurrentTable = Nothing
        cboDefaultPrinter.DataSource = Nothing
        cboDefaultPrinter.DisplayMember = ""
        cboDefaultPrinter.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        cboDefaultPrinter.DropDownWidth = 529
        cboDefaultPrinter.ForeColor = System.Drawing.Color.Black
        cboDefaultPrinter.GridLineColor = System.Drawing.SystemColors.Control
        cboDefaultPrinter.Hierarchy = CType(0, Short)
        cboDefaultPrinter.Location = New System.Drawing.Point(100, 3)
        cboDefaultPrinter.Name = "cboDefaultPrinter"
        cboDefaultPrinter.NullText = ""
        cboDefaultPrinter.NumberFormatInfoMember = Nothing
        cboDefaultPrinter.Probation = False
        cboDefaultPrinter.ReadOnly = False
        cboDefaultPrinter.RowHeadersVisible = False
        cboDefaultPrinter.SelectedIndex = -1
        cboDefaultPrinter.Size = New System.Drawing.Size(527, 15)
        cboDefaultPrinter.TabIndex = 15
        cboDefaultPrinter.Text = ""
        cboDefaultPrinter.ValueMember = ""
        '
        'cmdPrintTemplateName
        '
        cmdPrintTemplateName.Dock = System.Windows.Forms.DockStyle.Fill
        cmdPrintTemplateName.Location = New System.Drawing.Point(3, 23)
        cmdPrintTemplateName.Name = "cmdPrintTemplateName"
        cmdPrintTemplateName.Size = New System.Drawing.Size(91, 14)
        cmdPrintTemplateName.TabIndex = 16
        cmdPrintTemplateName.Text = "Default Template"
        '
        'txtPrintTemplateName
        '
        txtPrintTemplateName.BackColor = System.Drawing.SystemColors.Window
        txtPrintTemplateName.Dock = System.Windows.Forms.DockStyle.Fill
        txtPrintTemplateName.Location = New System.Drawing.Point(100, 23)
        txtPrintTemplateName.MaxLength = 50
        txtPrintTemplateName.Name = "txtPrintTemplateName"
        txtPrintTemplateName.ReadOnly = True
        txtPrintTemplateName.Size = New System.Drawing.Size(570, 20)
        txtPrintTemplateName.TabIndex = 17
        '
        'lblNoOfCopies
        '
        lblNoOfCopies.BackColor = System.Drawing.SystemColors.Control
        lblNoOfCopies.ForeColor = System.Drawing.Color.Black
        lblNoOfCopies.Location = New System.Drawing.Point(0, 153)
        lblNoOfCopies.Name = "lblNoOfCopies"
        lblNoOfCopies.Size = New System.Drawing.Size(137, 20)
        lblNoOfCopies.TabIndex = 14
        lblNoOfCopies.Text = "No. Of Copies :"
        lblNoOfCopies.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNoOfCopies
        '
        txtNoOfCopies.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        txtNoOfCopies.Location = New System.Drawing.Point(142, 153)
        txtNoOfCopies.Name = "txtNoOfCopies"
        txtNoOfCopies.Size = New System.Drawing.Size(139, 20)
        txtNoOfCopies.TabIndex = 25
        '
        'lblDefaultPrintTitle
        '
        lblDefaultPrintTitle.BackColor = System.Drawing.Color.Transparent
        lblDefaultPrintTitle.Location = New System.Drawing.Point(0, 123)
        lblDefaultPrintTitle.Name = "lblDefaultPrintTitle"
        lblDefaultPrintTitle.Size = New System.Drawing.Size(137, 20)
        lblDefaultPrintTitle.TabIndex = 26
        lblDefaultPrintTitle.Text = "Default Print &Title :"
        lblDefaultPrintTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check boxes
        '
        Chk1_Optional.Name = "Chk1_Optional"
        Chk1_Receipt.Name = "Chk1_Receipt"
        chkMfgJournal.Name = "chkMfgJournal"
        Chk_EffDate.Name = "Chk_EffDate"
        Chk_Print.Name = "Chk_Print"
        Chk_EachEntry.Name = "Chk_EachEntry"
        Chk_Narration.Name = "Chk_Narration"
        Chk2_Prefill.Name = "Chk2_Prefill"
        Chk2_Duplicates.Name = "Chk2_Duplicates"
        chkUseForDealerExcise.Name = "chkUseForDealerExcise"
        chkUseForPOS.Name = "chkUseForPOS"
        chkPromptBeforePrint.Name = "chkPromptBeforePrint"
        chkUseForExciseManufacturing.Name = "chkUseForExciseManufacturing"
        chkUseForProcessJournal.Name = "chkUseForProcessJournal"
        chkHideAdditional.Name = "chkHideAdditional"
        chkHideRate.Name = "chkHideRate"
        '
        'frmVoucherType
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        BuildShortCuts = True
        CancelButton = Nothing
        CaptionForeColor = System.Drawing.Color.Black
        ClientSize = New System.Drawing.Size(679, 661)
        CommandButtonAlign = System.Drawing.ContentAlignment.MiddleCenter
        CommandButtonHeight = 22
        CommandButtonsVisible = True
        Controls.Add(txtNoOfCopies)
        Controls.Add(lblDefaultPrintTitle)
        Controls.Add(lblNoOfCopies)
        Controls.Add(TableLayoutPanel1)
        Controls.Add(txtDeclaration)
        Controls.Add(txtDefaultPrintTitle)
        Controls.Add(lblAbbreviation)
        Controls.Add(txtAbbreviation)
        Controls.Add(cmbType)
        Controls.Add(lbl_Type)
        Controls.Add(lbl_VoucherTypeName)
        Controls.Add(txtName)
        Controls.Add(pnlDeclaration)
        DisplaySearchInFooter = False
        Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        HelpButton = True
        ResizableForm = True
        Name = "frmVoucherType"
        ShowInformationMessageBox = False
        ShowOpenButtonLeft = 152
        ShowOpenButtonTop = 43
        ShowOpenButtonVisible = True
        ShowSaveButtonLeft = 32
        ShowSaveButtonTop = 43
        ShowSaveButtonVisible = True
        ShowSearchButtonLeft = 92
        ShowSearchButtonTop = 43
        ShowSearchButtonVisible = True
        ShowShortcutInCaption = True
        Text = "Voucher Type"
        Panel1.ResumeLayout(False)
        Panel5.ResumeLayout(False)
        CType(grdClass, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        CType(grdPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdRestart, System.ComponentModel.ISupportInitialize).EndInit()
        Panel3.ResumeLayout(False)
        pnlDeclaration.ResumeLayout(False)
        TableLayoutPanel1.ResumeLayout(False)
        TableLayoutPanel1.PerformLayout()
        ResumeLayout(False)

    End Sub
#End Region
End Class
