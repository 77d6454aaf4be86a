<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcisePymtRcptNew
    Inherits frmVoucherBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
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
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.txt_Narration = New Landevel.UI.XpTextBoxFilter
        Me.lbl_Narration = New System.Windows.Forms.Label
        Me.lblTotalAmount = New System.Windows.Forms.Label
        Me.grd = New GridExtensions.DataEntryGrid
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.txtRG23II = New Landevel.UI.XpTextBoxFilter2
        Me.lblRG23II = New System.Windows.Forms.Label
        Me.txtPLASrNo = New Landevel.UI.XpTextBoxFilter2
        Me.lblPLASRNO = New System.Windows.Forms.Label
        Me.lblTR6ChallanNo = New System.Windows.Forms.Label
        Me.txtTR6ChallanNo = New Landevel.UI.XpTextBoxFilter2
        Me.lblDutyTakeDate = New System.Windows.Forms.Label
        Me.dtpDutyTakeDate = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.lblArrears = New System.Windows.Forms.Label
        Me.cmbArrears = New Landevel.UI.XpComboBox
        Me.dtpCheque = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.lblChallanNo = New System.Windows.Forms.Label
        Me.txtChallanNo = New Landevel.UI.XpTextBoxFilter2
        Me.lblChallanDate = New System.Windows.Forms.Label
        Me.dtpChallan = New BELMEVEL.UI.Controls.TallyDateBlank2
        Me.txtChequeNo = New Landevel.UI.XpTextBoxFilter2
        Me.lblChequeNo = New System.Windows.Forms.Label
        Me.lblChequeDate = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lbl_VoucherTypeName = New System.Windows.Forms.Label
        Me.lbl_No = New System.Windows.Forms.Label
        Me.txtVoucherNo = New Landevel.UI.XpTextBoxFilter
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnlVoucherDate = New System.Windows.Forms.Panel
        Me.DTP_VoucherDate = New BELMEVEL.UI.Controls.TallyDate
        Me.lbl_DayofWeek = New Syncfusion.Windows.Forms.Tools.AutoLabel
        Me.pnlTopMiddle = New System.Windows.Forms.Panel
        Me.cbo_ExciseDutyAdjustmentType = New Landevel.UI.XpComboBox
        Me.lbl_EntryType = New System.Windows.Forms.Label
        Me.pnlOptionalPostDated = New System.Windows.Forms.Panel
        Me.chkOptional = New Landevel.UI.XpCheckBox
        Me.chkPostDated = New Landevel.UI.XpCheckBox
        Me.pnlAccountName = New System.Windows.Forms.Panel
        Me.Cbo_PartyLedgerList = New BELMEVEL.UI.Controls.AutoCompleteCombo
        Me.lblAccount = New System.Windows.Forms.Label
        Me.lbl_PartyCurBalance = New System.Windows.Forms.Label
        Me.pnlBottom.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlVoucherDate.SuspendLayout()
        Me.pnlTopMiddle.SuspendLayout()
        Me.pnlOptionalPostDated.SuspendLayout()
        Me.pnlAccountName.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.pnlBottom.Controls.Add(Me.txt_Narration)
        Me.pnlBottom.Controls.Add(Me.lbl_Narration)
        Me.pnlBottom.Controls.Add(Me.lblTotalAmount)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 396)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(848, 65)
        Me.pnlBottom.TabIndex = 2
        '
        'txt_Narration
        '
        Me.txt_Narration.AcceptsReturn = True
        Me.txt_Narration.AcceptsTab = True
        Me.txt_Narration.Enabled = False
        Me.txt_Narration.Location = New System.Drawing.Point(173, 42)
        Me.txt_Narration.Name = "txt_Narration"
        Me.txt_Narration.Size = New System.Drawing.Size(464, 20)
        Me.txt_Narration.TabIndex = 7
        '
        'lbl_Narration
        '
        Me.lbl_Narration.AutoSize = True
        Me.lbl_Narration.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Narration.Location = New System.Drawing.Point(4, 43)
        Me.lbl_Narration.Name = "lbl_Narration"
        Me.lbl_Narration.Size = New System.Drawing.Size(63, 13)
        Me.lbl_Narration.TabIndex = 6
        Me.lbl_Narration.Text = "Narration : "
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.AutoSize = True
        Me.lblTotalAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalAmount.Location = New System.Drawing.Point(124, 3)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(37, 13)
        Me.lblTotalAmount.TabIndex = 4
        Me.lblTotalAmount.Text = "Label1"
        '
        'grd
        '
        Me.grd.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 242)
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(848, 511)
        Me.grd.Skin = GridExtensions.Visual.Style.CurrentSfSkin
        Me.grd.TabIndex = 0
        Me.grd.TabStop = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 122.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 1.0!))
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 109)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(848, 103)
        Me.TableLayoutPanel2.TabIndex = 56
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtRG23II, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRG23II, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPLASrNo, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPLASRNO, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTR6ChallanNo, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTR6ChallanNo, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDutyTakeDate, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpDutyTakeDate, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblArrears, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbArrears, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpCheque, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblChallanNo, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtChallanNo, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblChallanDate, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtpChallan, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtChequeNo, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblChequeNo, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblChequeDate, 1, 4)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 113)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(843, 95)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'txtRG23II
        '
        Me.txtRG23II.Location = New System.Drawing.Point(3, 26)
        Me.txtRG23II.Name = "txtRG23II"
        Me.txtRG23II.Size = New System.Drawing.Size(253, 20)
        Me.txtRG23II.TabIndex = 0
        '
        'lblRG23II
        '
        Me.lblRG23II.AutoSize = True
        Me.lblRG23II.Location = New System.Drawing.Point(3, 4)
        Me.lblRG23II.Name = "lblRG23II"
        Me.lblRG23II.Size = New System.Drawing.Size(109, 13)
        Me.lblRG23II.TabIndex = 1
        Me.lblRG23II.Text = "R.G. 23 Part - II (No.)"
        '
        'txtPLASrNo
        '
        Me.txtPLASrNo.Location = New System.Drawing.Point(3, 64)
        Me.txtPLASrNo.Name = "txtPLASrNo"
        Me.txtPLASrNo.Size = New System.Drawing.Size(253, 20)
        Me.txtPLASrNo.TabIndex = 6
        '
        'lblPLASRNO
        '
        Me.lblPLASRNO.AutoSize = True
        Me.lblPLASRNO.Location = New System.Drawing.Point(3, 38)
        Me.lblPLASRNO.Name = "lblPLASRNO"
        Me.lblPLASRNO.Size = New System.Drawing.Size(72, 13)
        Me.lblPLASRNO.TabIndex = 7
        Me.lblPLASRNO.Text = "PLA SR.  No."
        '
        'lblTR6ChallanNo
        '
        Me.lblTR6ChallanNo.AutoSize = True
        Me.lblTR6ChallanNo.Location = New System.Drawing.Point(3, 76)
        Me.lblTR6ChallanNo.Name = "lblTR6ChallanNo"
        Me.lblTR6ChallanNo.Size = New System.Drawing.Size(86, 13)
        Me.lblTR6ChallanNo.TabIndex = 8
        Me.lblTR6ChallanNo.Text = "TR.6 Challan No. "
        '
        'txtTR6ChallanNo
        '
        Me.txtTR6ChallanNo.Location = New System.Drawing.Point(3, 102)
        Me.txtTR6ChallanNo.Name = "txtTR6ChallanNo"
        Me.txtTR6ChallanNo.Size = New System.Drawing.Size(253, 20)
        Me.txtTR6ChallanNo.TabIndex = 9
        '
        'lblDutyTakeDate
        '
        Me.lblDutyTakeDate.AutoSize = True
        Me.lblDutyTakeDate.Location = New System.Drawing.Point(3, 114)
        Me.lblDutyTakeDate.Name = "lblDutyTakeDate"
        Me.lblDutyTakeDate.Size = New System.Drawing.Size(99, 13)
        Me.lblDutyTakeDate.TabIndex = 16
        Me.lblDutyTakeDate.Text = "Duty Date Take Into"
        '
        'dtpDutyTakeDate
        '
        Me.dtpDutyTakeDate.Location = New System.Drawing.Point(3, 140)
        Me.dtpDutyTakeDate.Name = "dtpDutyTakeDate"
        Me.dtpDutyTakeDate.Size = New System.Drawing.Size(82, 20)
        Me.dtpDutyTakeDate.TabIndex = 17
        '
        'lblArrears
        '
        Me.lblArrears.AutoSize = True
        Me.lblArrears.Location = New System.Drawing.Point(3, 152)
        Me.lblArrears.Name = "lblArrears"
        Me.lblArrears.Size = New System.Drawing.Size(85, 13)
        Me.lblArrears.TabIndex = 14
        Me.lblArrears.Text = "Arrears / Advance"
        '
        'cmbArrears
        '
        Me.cmbArrears.Action = Nothing
        Me.cmbArrears.Location = New System.Drawing.Point(3, 178)
        Me.cmbArrears.Name = "cmbArrears"
        Me.cmbArrears.Size = New System.Drawing.Size(82, 21)
        Me.cmbArrears.TabIndex = 15
        '
        'dtpCheque
        '
        Me.dtpCheque.Location = New System.Drawing.Point(3, 216)
        Me.dtpCheque.Name = "dtpCheque"
        Me.dtpCheque.Size = New System.Drawing.Size(82, 20)
        Me.dtpCheque.TabIndex = 27
        '
        'lblChallanNo
        '
        Me.lblChallanNo.AutoSize = True
        Me.lblChallanNo.Location = New System.Drawing.Point(3, 152)
        Me.lblChallanNo.Name = "lblChallanNo"
        Me.lblChallanNo.Size = New System.Drawing.Size(69, 13)
        Me.lblChallanNo.TabIndex = 18
        Me.lblChallanNo.Text = "CHALLAN NO"
        '
        'txtChallanNo
        '
        Me.txtChallanNo.Location = New System.Drawing.Point(3, 178)
        Me.txtChallanNo.Name = "txtChallanNo"
        Me.txtChallanNo.Size = New System.Drawing.Size(253, 20)
        Me.txtChallanNo.TabIndex = 19
        '
        'lblChallanDate
        '
        Me.lblChallanDate.AutoSize = True
        Me.lblChallanDate.Location = New System.Drawing.Point(3, 190)
        Me.lblChallanDate.Name = "lblChallanDate"
        Me.lblChallanDate.Size = New System.Drawing.Size(82, 13)
        Me.lblChallanDate.TabIndex = 20
        Me.lblChallanDate.Text = "CHALLAN DATE"
        '
        'dtpChallan
        '
        Me.dtpChallan.Location = New System.Drawing.Point(3, 216)
        Me.dtpChallan.Name = "dtpChallan"
        Me.dtpChallan.Size = New System.Drawing.Size(82, 20)
        Me.dtpChallan.TabIndex = 21
        '
        'txtChequeNo
        '
        Me.txtChequeNo.Location = New System.Drawing.Point(3, 64)
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Size = New System.Drawing.Size(253, 20)
        Me.txtChequeNo.TabIndex = 25
        '
        'lblChequeNo
        '
        Me.lblChequeNo.AutoSize = True
        Me.lblChequeNo.Location = New System.Drawing.Point(3, 38)
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Size = New System.Drawing.Size(66, 13)
        Me.lblChequeNo.TabIndex = 24
        Me.lblChequeNo.Text = "CHEQUE NO"
        '
        'lblChequeDate
        '
        Me.lblChequeDate.AutoSize = True
        Me.lblChequeDate.Location = New System.Drawing.Point(3, 228)
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Size = New System.Drawing.Size(79, 13)
        Me.lblChequeDate.TabIndex = 26
        Me.lblChequeDate.Text = "CHEQUE DATE"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.lbl_VoucherTypeName)
        Me.Panel4.Controls.Add(Me.lbl_No)
        Me.Panel4.Controls.Add(Me.txtVoucherNo)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 2)
        Me.Panel4.Size = New System.Drawing.Size(467, 31)
        Me.Panel4.TabIndex = 18
        '
        'lbl_VoucherTypeName
        '
        Me.lbl_VoucherTypeName.AutoSize = True
        Me.lbl_VoucherTypeName.BackColor = System.Drawing.Color.Transparent
        Me.lbl_VoucherTypeName.Location = New System.Drawing.Point(3, 7)
        Me.lbl_VoucherTypeName.Name = "lbl_VoucherTypeName"
        Me.lbl_VoucherTypeName.Size = New System.Drawing.Size(49, 13)
        Me.lbl_VoucherTypeName.TabIndex = 7
        Me.lbl_VoucherTypeName.Text = "Voucher"
        '
        'lbl_No
        '
        Me.lbl_No.AutoSize = True
        Me.lbl_No.Location = New System.Drawing.Point(271, 7)
        Me.lbl_No.Name = "lbl_No"
        Me.lbl_No.Size = New System.Drawing.Size(21, 13)
        Me.lbl_No.TabIndex = 5
        Me.lbl_No.Text = "No."
        '
        'txtVoucherNo
        '
        Me.txtVoucherNo.Location = New System.Drawing.Point(295, 4)
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.txtVoucherNo.ReadOnly = True
        Me.txtVoucherNo.Size = New System.Drawing.Size(159, 20)
        Me.txtVoucherNo.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.pnlVoucherDate)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(451, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.Panel3.Size = New System.Drawing.Size(397, 31)
        Me.Panel3.TabIndex = 9
        '
        'pnlVoucherDate
        '
        Me.pnlVoucherDate.Controls.Add(Me.DTP_VoucherDate)
        Me.pnlVoucherDate.Controls.Add(Me.lbl_DayofWeek)
        Me.pnlVoucherDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlVoucherDate.Location = New System.Drawing.Point(36, 2)
        Me.pnlVoucherDate.Name = "pnlVoucherDate"
        Me.pnlVoucherDate.Size = New System.Drawing.Size(361, 27)
        Me.pnlVoucherDate.TabIndex = 2
        '
        'DTP_VoucherDate
        '
        Me.DTP_VoucherDate.AccSection = BELMEVEL.UI.Controls.AccountingSection.Transactions
        Me.DTP_VoucherDate.CurrentDate = New Date(CType(0, Long))
        Me.DTP_VoucherDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.DTP_VoucherDate.Location = New System.Drawing.Point(61, 0)
        Me.DTP_VoucherDate.Name = "DTP_VoucherDate"
        Me.DTP_VoucherDate.Size = New System.Drawing.Size(300, 27)
        Me.DTP_VoucherDate.TabIndex = 1
        '
        'lbl_DayofWeek
        '
        Me.lbl_DayofWeek.AutoEllipsis = True
        Me.lbl_DayofWeek.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DayofWeek.BorderSides = System.Windows.Forms.Border3DSide.All
        Me.lbl_DayofWeek.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbl_DayofWeek.Location = New System.Drawing.Point(0, 0)
        Me.lbl_DayofWeek.Name = "lbl_DayofWeek"
        Me.lbl_DayofWeek.Size = New System.Drawing.Size(61, 27)
        Me.lbl_DayofWeek.TabIndex = 80
        Me.lbl_DayofWeek.Text = ""
        '
        'pnlTopMiddle
        '
        Me.pnlTopMiddle.BackColor = System.Drawing.Color.Transparent
        Me.pnlTopMiddle.Controls.Add(Me.cbo_ExciseDutyAdjustmentType)
        Me.pnlTopMiddle.Controls.Add(Me.lbl_EntryType)
        Me.pnlTopMiddle.Controls.Add(Me.pnlOptionalPostDated)
        Me.pnlTopMiddle.Controls.Add(Me.pnlAccountName)
        Me.pnlTopMiddle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTopMiddle.Location = New System.Drawing.Point(0, 31)
        Me.pnlTopMiddle.Name = "pnlTopMiddle"
        Me.pnlTopMiddle.Size = New System.Drawing.Size(848, 78)
        Me.pnlTopMiddle.TabIndex = 9
        '
        'cbo_ExciseDutyAdjustmentType
        '
        Me.cbo_ExciseDutyAdjustmentType.Action = Nothing
        Me.cbo_ExciseDutyAdjustmentType.Location = New System.Drawing.Point(254, 51)
        Me.cbo_ExciseDutyAdjustmentType.Name = "cbo_ExciseDutyAdjustmentType"
        Me.cbo_ExciseDutyAdjustmentType.Size = New System.Drawing.Size(100, 21)
        Me.cbo_ExciseDutyAdjustmentType.TabIndex = 86
        '
        'lbl_EntryType
        '
        Me.lbl_EntryType.AutoSize = True
        Me.lbl_EntryType.Location = New System.Drawing.Point(147, 53)
        Me.lbl_EntryType.Name = "lbl_EntryType"
        Me.lbl_EntryType.Size = New System.Drawing.Size(101, 13)
        Me.lbl_EntryType.TabIndex = 85
        Me.lbl_EntryType.Text = "Party Type   Entry : "
        '
        'pnlOptionalPostDated
        '
        Me.pnlOptionalPostDated.BackColor = System.Drawing.Color.Transparent
        Me.pnlOptionalPostDated.Controls.Add(Me.chkOptional)
        Me.pnlOptionalPostDated.Controls.Add(Me.chkPostDated)
        Me.pnlOptionalPostDated.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlOptionalPostDated.Location = New System.Drawing.Point(0, 31)
        Me.pnlOptionalPostDated.Name = "pnlOptionalPostDated"
        Me.pnlOptionalPostDated.Size = New System.Drawing.Size(144, 47)
        Me.pnlOptionalPostDated.TabIndex = 83
        '
        'chkOptional
        '
        Me.chkOptional.BackColor = System.Drawing.Color.Transparent
        Me.chkOptional.Location = New System.Drawing.Point(12, -1)
        Me.chkOptional.Name = "chkOptional"
        Me.chkOptional.Size = New System.Drawing.Size(100, 24)
        Me.chkOptional.TabIndex = 15
        Me.chkOptional.Text = "Optional"
        '
        'chkPostDated
        '
        Me.chkPostDated.BackColor = System.Drawing.Color.Transparent
        Me.chkPostDated.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPostDated.Location = New System.Drawing.Point(12, 22)
        Me.chkPostDated.Name = "chkPostDated"
        Me.chkPostDated.Size = New System.Drawing.Size(100, 24)
        Me.chkPostDated.TabIndex = 16
        Me.chkPostDated.Text = "Post Dated"
        '
        'pnlAccountName
        '
        Me.pnlAccountName.BackColor = System.Drawing.Color.Transparent
        Me.pnlAccountName.Controls.Add(Me.Cbo_PartyLedgerList)
        Me.pnlAccountName.Controls.Add(Me.lblAccount)
        Me.pnlAccountName.Controls.Add(Me.lbl_PartyCurBalance)
        Me.pnlAccountName.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAccountName.Location = New System.Drawing.Point(0, 5)
        Me.pnlAccountName.Name = "pnlAccountName"
        Me.pnlAccountName.Size = New System.Drawing.Size(848, 26)
        Me.pnlAccountName.TabIndex = 82
        '
        'Cbo_PartyLedgerList
        '
        Me.Cbo_PartyLedgerList.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Cbo_PartyLedgerList.ForeColor = System.Drawing.Color.Black
        Me.Cbo_PartyLedgerList.Location = New System.Drawing.Point(121, 1)
        Me.Cbo_PartyLedgerList.Name = "Cbo_PartyLedgerList"
        Me.Cbo_PartyLedgerList.Size = New System.Drawing.Size(253, 21)
        Me.Cbo_PartyLedgerList.TabIndex = 10
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.BackColor = System.Drawing.Color.Transparent
        Me.lblAccount.Location = New System.Drawing.Point(4, 4)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(78, 13)
        Me.lblAccount.TabIndex = 9
        Me.lblAccount.Text = "Party Account : "
        '
        'lbl_PartyCurBalance
        '
        Me.lbl_PartyCurBalance.AutoSize = True
        Me.lbl_PartyCurBalance.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PartyCurBalance.Location = New System.Drawing.Point(380, 4)
        Me.lbl_PartyCurBalance.Name = "lbl_PartyCurBalance"
        Me.lbl_PartyCurBalance.Size = New System.Drawing.Size(37, 13)
        Me.lbl_PartyCurBalance.TabIndex = 19
        Me.lbl_PartyCurBalance.Text = "Label1"
        '
        'frmExcisePymtRcptNew
        '
        Me.AutoHidePanel1 = True
        Me.ClientSize = New System.Drawing.Size(848, 753)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.pnlTopMiddle)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "frmExcisePymtRcptNew"
        Me.Text = "frmExcisePymtRcpt"
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.pnlVoucherDate.ResumeLayout(False)
        Me.pnlTopMiddle.ResumeLayout(False)
        Me.pnlTopMiddle.PerformLayout()
        Me.pnlOptionalPostDated.ResumeLayout(False)
        Me.pnlAccountName.ResumeLayout(False)
        Me.pnlAccountName.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Public WithEvents txt_Narration As Landevel.UI.XpTextBoxFilter
    Private WithEvents lbl_Narration As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmount As System.Windows.Forms.Label
    Public WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblChequeNo As System.Windows.Forms.Label
    Friend WithEvents lblChequeDate As System.Windows.Forms.Label
    Friend WithEvents txtRG23II As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents lblRG23II As System.Windows.Forms.Label
    Friend WithEvents txtPLASrNo As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents lblPLASRNO As System.Windows.Forms.Label
    Friend WithEvents lblTR6ChallanNo As System.Windows.Forms.Label
    Friend WithEvents txtTR6ChallanNo As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents lblDutyTakeDate As System.Windows.Forms.Label
    Friend WithEvents dtpDutyTakeDate As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents lblArrears As System.Windows.Forms.Label
    Friend WithEvents cmbArrears As Landevel.UI.XpComboBox
    Friend WithEvents dtpCheque As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents lblChallanNo As System.Windows.Forms.Label
    Friend WithEvents txtChallanNo As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents lblChallanDate As System.Windows.Forms.Label
    Friend WithEvents dtpChallan As BELMEVEL.UI.Controls.TallyDateBlank2
    Friend WithEvents txtChequeNo As Landevel.UI.XpTextBoxFilter2
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Private WithEvents lbl_No As System.Windows.Forms.Label
    Private WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents pnlTopMiddle As System.Windows.Forms.Panel
    Public WithEvents cbo_ExciseDutyAdjustmentType As Landevel.UI.XpComboBox
    Public WithEvents lbl_EntryType As System.Windows.Forms.Label
    Friend WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox
    Friend WithEvents chkPostDated As Landevel.UI.XpCheckBox
    Friend WithEvents pnlAccountName As System.Windows.Forms.Panel
    Private WithEvents Cbo_PartyLedgerList As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblAccount As System.Windows.Forms.Label
    Private WithEvents lbl_PartyCurBalance As System.Windows.Forms.Label
End Class
