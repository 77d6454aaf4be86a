<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCommissionJournal
    Inherits frmVoucherBase

    'Form overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlHelper = New System.Windows.Forms.Panel()
        Me.DTP_VoucherDate = New BELMEVEL.UI.Controls.TallyDate2()
        Me.lblDayOfWeek = New Syncfusion.Windows.Forms.Tools.AutoLabel()
        Me.cboExpenseLedger = New BELMEVEL.UI.LookUpComboEdit()
        Me.lblExpenseLedger = New System.Windows.Forms.Label()
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.lblDrLedgerCurrentBalance = New System.Windows.Forms.Label()
        Me.txtVoucherNo = New Landevel.UI.XpTextBox2()
        Me.lblNo = New System.Windows.Forms.Label()
        Me.chkOptional = New Landevel.UI.XpCheckBox2()
        Me.pnlFooter = New TotalsPanel()
        Me.meNarration = New DevExpress.XtraEditors.MemoEdit()
        Me.lblNarration = New System.Windows.Forms.Label()
        Me.dtFilterDate = New BELMEVEL.UI.Controls.TallyDate2()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.seplblFilter = New Global.SeparatorLabel()
        Me.chkTransactionDateFilter = New Landevel.UI.XpCheckBox2()
        Me.pnlFilter = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.cboCurrency = New BELMEVEL.UI.LookUpComboEdit()
        Me.txtChequeNo = New Landevel.UI.XpTextBox2()
        Me.lblChequeNo = New System.Windows.Forms.Label()
        Me.pnlChequeDetails = New System.Windows.Forms.Panel()
        Me.lblNameOnCheque = New System.Windows.Forms.Label()
        Me.txtNameOnCheque = New Landevel.UI.XpTextBox2()
        Me.lblCrossChequeUsing = New System.Windows.Forms.Label()
        Me.txtCrossChequeUsing = New Landevel.UI.XpTextBox2()
        Me.lblAgentName = New System.Windows.Forms.Label()
        Me.cboAgentName = New BELMEVEL.UI.LookUpComboEdit()
        Me.lblAgentCurrentBalance = New System.Windows.Forms.Label()
        Me.lblReferenceNo = New System.Windows.Forms.Label()
        Me.txtReferenceNo = New Landevel.UI.XpTextBox2()
        CType(Me.meNarration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.pnlChequeDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHelper
        '
        Me.pnlHelper.Location = New System.Drawing.Point(846, 120)
        Me.pnlHelper.Name = "pnlHelper"
        Me.pnlHelper.Size = New System.Drawing.Size(130, 80)
        Me.pnlHelper.TabIndex = 24
        '
        'DTP_VoucherDate
        '
        Me.DTP_VoucherDate.DisplayFormat = "dd-MMM-yyyy"
        Me.DTP_VoucherDate.Location = New System.Drawing.Point(191, 3)
        Me.DTP_VoucherDate.Name = "DTP_VoucherDate"
        Me.DTP_VoucherDate.NullValue = New Date(CType(0, Long))
        Me.DTP_VoucherDate.Size = New System.Drawing.Size(140, 23)
        Me.DTP_VoucherDate.TabIndex = 1
        Me.DTP_VoucherDate.Value = New Date(2008, 7, 5, 19, 43, 30, 825)
        '
        'lblDayOfWeek
        '
        '
        '
        '
        Me.lblDayOfWeek.BackgroundStyle.Class = "AutoLabel"
        Me.lblDayOfWeek.Location = New System.Drawing.Point(346, 6)
        Me.lblDayOfWeek.Name = "lblDayOfWeek"
        Me.lblDayOfWeek.ResetOnEmptyImageOrText = True
        Me.lblDayOfWeek.Size = New System.Drawing.Size(74, 17)
        Me.lblDayOfWeek.TabIndex = 2
        Me.lblDayOfWeek.Text = "lblDayofWeek"
        '
        'cboExpenseLedger
        '
        Me.cboExpenseLedger.Location = New System.Drawing.Point(191, 28)
        Me.cboExpenseLedger.Name = "cboExpenseLedger"
        Me.cboExpenseLedger.Size = New System.Drawing.Size(225, 22)
        Me.cboExpenseLedger.TabIndex = 4
        '
        'lblExpenseLedger
        '
        Me.lblExpenseLedger.AutoSize = True
        Me.lblExpenseLedger.Location = New System.Drawing.Point(2, 32)
        Me.lblExpenseLedger.Name = "lblExpenseLedger"
        Me.lblExpenseLedger.Size = New System.Drawing.Size(71, 14)
        Me.lblExpenseLedger.TabIndex = 3
        Me.lblExpenseLedger.Text = "Expense Ledger"
        '
        'grd
        '
        Me.grd.ActivateCurrentCellBehavior = GridExtensions.GridCurrentCellActivateAction.ClickOnCell
        Me.grd.AllowEditToRowHeight = False
        Me.grd.Appearance.CellValueType = Syncfusion.Styles.AppearanceValueType.Text
        Me.grd.Appearance.RowHeightType = Syncfusion.Windows.Forms.Grid.GridSizeType.Pixels
        Me.grd.Cols.Size = New System.Int32() {0, 34, 78, 78, 215, 85, 94, 87}
        Me.grd.Culture = New System.Globalization.CultureInfo("en-IN")
        Me.grd.DefaultColWidth = 100
        Me.grd.Location = New System.Drawing.Point(5, 117)
        Me.grd.Name = "grd"
        Me.grd.ResizeColsBehavior = Syncfusion.Windows.Forms.Grid.GridResizeCellsBehavior.ResizeSingle
        Me.grd.Size = New System.Drawing.Size(628, 306)
        Me.grd.TabIndex = 13
        Me.grd.UseDragDropRowsOrColumns = False
        Me.grd.UseGridContextMenus = False
        Me.grd.UseRightToLeftCompatibleTextBox = False
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Black"
        '
        'lblDrLedgerCurrentBalance
        '
        Me.lblDrLedgerCurrentBalance.AutoSize = True
        Me.lblDrLedgerCurrentBalance.Location = New System.Drawing.Point(421, 32)
        Me.lblDrLedgerCurrentBalance.Name = "lblDrLedgerCurrentBalance"
        Me.lblDrLedgerCurrentBalance.Size = New System.Drawing.Size(68, 14)
        Me.lblDrLedgerCurrentBalance.TabIndex = 5
        Me.lblDrLedgerCurrentBalance.Text = "[Agent Name]"
        Me.lblDrLedgerCurrentBalance.Visible = False
        '
        'txtVoucherNo
        '
        Me.txtVoucherNo.Location = New System.Drawing.Point(412, 3)
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.txtVoucherNo.Size = New System.Drawing.Size(128, 21)
        Me.txtVoucherNo.TabIndex = 26
        Me.txtVoucherNo.TabStop = False
        '
        'lblNo
        '
        Me.lblNo.AutoSize = True
        Me.lblNo.Location = New System.Drawing.Point(375, 7)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(19, 14)
        Me.lblNo.TabIndex = 25
        Me.lblNo.Text = "No"
        '
        'chkOptional
        '
        Me.chkOptional.Location = New System.Drawing.Point(551, 5)
        Me.chkOptional.Name = "chkOptional"
        Me.chkOptional.Size = New System.Drawing.Size(86, 18)
        Me.chkOptional.TabIndex = 27
        Me.chkOptional.TabStop = False
        Me.chkOptional.Text = "Optional"
        '
        'pnlFooter
        '
        Me.pnlFooter.Location = New System.Drawing.Point(5, 588)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(628, 65)
        Me.pnlFooter.TabIndex = 29
        '
        'meNarration
        '
        Me.meNarration.Location = New System.Drawing.Point(8, 704)
        Me.meNarration.Name = "meNarration"
        Me.meNarration.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.meNarration.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.meNarration.Properties.Appearance.Options.UseBackColor = True
        Me.meNarration.Properties.Appearance.Options.UseBorderColor = True
        Me.meNarration.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.meNarration.Size = New System.Drawing.Size(548, 36)
        Me.meNarration.TabIndex = 31
        '
        'lblNarration
        '
        Me.lblNarration.AutoSize = True
        Me.lblNarration.Location = New System.Drawing.Point(2, 729)
        Me.lblNarration.Name = "lblNarration"
        Me.lblNarration.Size = New System.Drawing.Size(57, 14)
        Me.lblNarration.TabIndex = 30
        Me.lblNarration.Text = "Narration"
        '
        'dtFilterDate
        '
        Me.dtFilterDate.DisplayFormat = "dd-MMM-yyyy"
        Me.dtFilterDate.Location = New System.Drawing.Point(283, 17)
        Me.dtFilterDate.Name = "dtFilterDate"
        Me.dtFilterDate.NullValue = New Date(CType(0, Long))
        Me.dtFilterDate.Size = New System.Drawing.Size(117, 23)
        Me.dtFilterDate.TabIndex = 17
        Me.dtFilterDate.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(7, 7)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(105, 14)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "COMMISSION JOURNAL"
        '
        'seplblFilter
        '
        Me.seplblFilter.AutoSize = True
        Me.seplblFilter.Location = New System.Drawing.Point(513, 61)
        Me.seplblFilter.Name = "seplblFilter"
        Me.seplblFilter.Size = New System.Drawing.Size(87, 14)
        Me.seplblFilter.TabIndex = 16
        Me.seplblFilter.Text = "____________"
        '
        'chkTransactionDateFilter
        '
        Me.chkTransactionDateFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTransactionDateFilter.Location = New System.Drawing.Point(283, 3)
        Me.chkTransactionDateFilter.Name = "chkTransactionDateFilter"
        Me.chkTransactionDateFilter.Size = New System.Drawing.Size(117, 24)
        Me.chkTransactionDateFilter.TabIndex = 16
        Me.chkTransactionDateFilter.TabStop = False
        Me.chkTransactionDateFilter.Text = "Date"
        '
        'pnlFilter
        '
        Me.pnlFilter.ColumnCount = 2
        Me.pnlFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 84.0!))
        Me.pnlFilter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.0!))
        Me.pnlFilter.Controls.Add(Me.chkTransactionDateFilter, 0, 0)
        Me.pnlFilter.Location = New System.Drawing.Point(707, 37)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.RowCount = 1
        Me.pnlFilter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlFilter.Size = New System.Drawing.Size(403, 30)
        Me.pnlFilter.TabIndex = 15
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Location = New System.Drawing.Point(18, 54)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(55, 14)
        Me.lblCurrency.TabIndex = 34
        Me.lblCurrency.Text = "Currency"
        '
        'cboCurrency
        '
        Me.cboCurrency.Location = New System.Drawing.Point(191, 50)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(225, 22)
        Me.cboCurrency.TabIndex = 5
        '
        'txtChequeNo
        '
        Me.txtChequeNo.Location = New System.Drawing.Point(41, 4)
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Size = New System.Drawing.Size(163, 21)
        Me.txtChequeNo.TabIndex = 1
        Me.txtChequeNo.TabStop = False
        '
        'lblChequeNo
        '
        Me.lblChequeNo.AutoSize = True
        Me.lblChequeNo.Location = New System.Drawing.Point(2, 8)
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Size = New System.Drawing.Size(38, 14)
        Me.lblChequeNo.TabIndex = 0
        Me.lblChequeNo.Text = "Cheq#"
        '
        'pnlChequeDetails
        '
        Me.pnlChequeDetails.Controls.Add(Me.txtCrossChequeUsing)
        Me.pnlChequeDetails.Controls.Add(Me.lblCrossChequeUsing)
        Me.pnlChequeDetails.Controls.Add(Me.txtNameOnCheque)
        Me.pnlChequeDetails.Controls.Add(Me.lblNameOnCheque)
        Me.pnlChequeDetails.Controls.Add(Me.txtChequeNo)
        Me.pnlChequeDetails.Controls.Add(Me.lblChequeNo)
        Me.pnlChequeDetails.Location = New System.Drawing.Point(19, 607)
        Me.pnlChequeDetails.Name = "pnlChequeDetails"
        Me.pnlChequeDetails.Size = New System.Drawing.Size(310, 30)
        Me.pnlChequeDetails.TabIndex = 38
        Me.pnlChequeDetails.Visible = False
        '
        'lblNameOnCheque
        '
        Me.lblNameOnCheque.AutoSize = True
        Me.lblNameOnCheque.Location = New System.Drawing.Point(208, 8)
        Me.lblNameOnCheque.Name = "lblNameOnCheque"
        Me.lblNameOnCheque.Size = New System.Drawing.Size(50, 14)
        Me.lblNameOnCheque.TabIndex = 2
        Me.lblNameOnCheque.Text = "Name on"
        '
        'txtNameOnCheque
        '
        Me.txtNameOnCheque.Location = New System.Drawing.Point(258, 4)
        Me.txtNameOnCheque.Name = "txtNameOnCheque"
        Me.txtNameOnCheque.Size = New System.Drawing.Size(163, 21)
        Me.txtNameOnCheque.TabIndex = 3
        Me.txtNameOnCheque.TabStop = False
        '
        'lblCrossChequeUsing
        '
        Me.lblCrossChequeUsing.AutoSize = True
        Me.lblCrossChequeUsing.Location = New System.Drawing.Point(1, 34)
        Me.lblCrossChequeUsing.Name = "lblCrossChequeUsing"
        Me.lblCrossChequeUsing.Size = New System.Drawing.Size(39, 14)
        Me.lblCrossChequeUsing.TabIndex = 4
        Me.lblCrossChequeUsing.Text = "Cross "
        '
        'txtCrossChequeUsing
        '
        Me.txtCrossChequeUsing.Location = New System.Drawing.Point(41, 31)
        Me.txtCrossChequeUsing.Name = "txtCrossChequeUsing"
        Me.txtCrossChequeUsing.Size = New System.Drawing.Size(380, 21)
        Me.txtCrossChequeUsing.TabIndex = 5
        Me.txtCrossChequeUsing.TabStop = False
        '
        'lblAgentName
        '
        Me.lblAgentName.AutoSize = True
        Me.lblAgentName.Location = New System.Drawing.Point(19, 80)
        Me.lblAgentName.Name = "lblAgentName"
        Me.lblAgentName.Size = New System.Drawing.Size(71, 14)
        Me.lblAgentName.TabIndex = 36
        Me.lblAgentName.Text = "Agent Name"
        '
        'cboAgentName
        '
        Me.cboAgentName.Location = New System.Drawing.Point(191, 76)
        Me.cboAgentName.Name = "cboAgentName"
        Me.cboAgentName.Size = New System.Drawing.Size(225, 22)
        Me.cboAgentName.TabIndex = 6
        '
        'lblAgentCurrentBalance
        '
        Me.lblAgentCurrentBalance.AutoSize = True
        Me.lblAgentCurrentBalance.Location = New System.Drawing.Point(422, 80)
        Me.lblAgentCurrentBalance.Name = "lblAgentCurrentBalance"
        Me.lblAgentCurrentBalance.Size = New System.Drawing.Size(68, 14)
        Me.lblAgentCurrentBalance.TabIndex = 37
        Me.lblAgentCurrentBalance.Text = "[Agent Name]"
        Me.lblAgentCurrentBalance.Visible = False
        '
        'lblReferenceNo
        '
        Me.lblReferenceNo.AutoSize = True
        Me.lblReferenceNo.Location = New System.Drawing.Point(19, 105)
        Me.lblReferenceNo.Name = "lblReferenceNo"
        Me.lblReferenceNo.Size = New System.Drawing.Size(70, 14)
        Me.lblReferenceNo.TabIndex = 39
        Me.lblReferenceNo.Text = "Reference No"
        '
        'txtReferenceNo
        '
        Me.txtReferenceNo.Location = New System.Drawing.Point(191, 101)
        Me.txtReferenceNo.Name = "txtReferenceNo"
        Me.txtReferenceNo.Size = New System.Drawing.Size(225, 21)
        Me.txtReferenceNo.TabIndex = 7
        Me.txtReferenceNo.TabStop = False
        '
        'frmCommissionJournal
        '
        Me.AccessibleName = "frmCommissionJournal"
        Me.Appearance.Options.UseFont = True
        Me.ClientSize = New System.Drawing.Size(1130, 701)
        Me.Controls.Add(Me.lblReferenceNo)
        Me.Controls.Add(Me.txtReferenceNo)
        Me.Controls.Add(Me.lblAgentCurrentBalance)
        Me.Controls.Add(Me.cboAgentName)
        Me.Controls.Add(Me.lblAgentName)
        Me.Controls.Add(Me.pnlChequeDetails)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.cboCurrency)
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.dtFilterDate)
        Me.Controls.Add(Me.seplblFilter)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.meNarration)
        Me.Controls.Add(Me.lblNarration)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.chkOptional)
        Me.Controls.Add(Me.txtVoucherNo)
        Me.Controls.Add(Me.lblNo)
        Me.Controls.Add(Me.lblDrLedgerCurrentBalance)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.cboExpenseLedger)
        Me.Controls.Add(Me.lblExpenseLedger)
        Me.Controls.Add(Me.lblDayOfWeek)
        Me.Controls.Add(Me.DTP_VoucherDate)
        Me.Controls.Add(Me.pnlHelper)
        Me.Name = "frmCommissionJournal"
        Me.ShortcutKeyManager1 = Nothing
        Me.ShortcutsEnabled = True
        Me.Text = "frmCommissionJournal"
        CType(Me.meNarration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlChequeDetails.ResumeLayout(False)
        Me.pnlChequeDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlHelper As System.Windows.Forms.Panel
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate2
    Friend WithEvents lblDayOfWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents cboExpenseLedger As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblExpenseLedger As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblDrLedgerCurrentBalance As System.Windows.Forms.Label
    Friend WithEvents txtVoucherNo As Landevel.UI.XpTextBox2
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox2
    Friend WithEvents pnlFooter As TotalsPanel
    Friend WithEvents meNarration As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblNarration As System.Windows.Forms.Label
    Friend WithEvents dtFilterDate As BELMEVEL.UI.Controls.TallyDate2
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents seplblFilter As Global.SeparatorLabel
    Friend WithEvents chkTransactionDateFilter As Landevel.UI.XpCheckBox2
    Friend WithEvents pnlFilter As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents txtChequeNo As Landevel.UI.XpTextBox2
    Friend WithEvents lblChequeNo As System.Windows.Forms.Label
    Friend WithEvents pnlChequeDetails As System.Windows.Forms.Panel
    Friend WithEvents lblNameOnCheque As System.Windows.Forms.Label
    Friend WithEvents txtNameOnCheque As Landevel.UI.XpTextBox2
    Friend WithEvents lblCrossChequeUsing As System.Windows.Forms.Label
    Friend WithEvents txtCrossChequeUsing As Landevel.UI.XpTextBox2
    Friend WithEvents lblAgentName As System.Windows.Forms.Label
    Friend WithEvents cboAgentName As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblAgentCurrentBalance As System.Windows.Forms.Label
    Friend WithEvents lblReferenceNo As System.Windows.Forms.Label
    Friend WithEvents txtReferenceNo As Landevel.UI.XpTextBox2
End Class
