<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoucher
#Region "Constructor"
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents pnlFormtoIssue As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

#End Region
#Region "Private Variables"
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TotalsPanel1 As TotalsPanel

#End Region
#Region "Header Panel"
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents lbl_ReferenceNo As System.Windows.Forms.Label
    Private WithEvents lbl_VoucherTypeName As System.Windows.Forms.Label
    Private WithEvents lbl_No As System.Windows.Forms.Label
    Private WithEvents txt_ReferenceNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents pnlEffectiveDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_Effectivedate As BELMEVEL.UI.Controls.TallyDate
    Public WithEvents lbl_EffectiveDate As System.Windows.Forms.Label
    Friend WithEvents pnlApplicableUpto As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker1 As BELMEVEL.UI.Controls.TallyDate
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents pnlTopMiddle As System.Windows.Forms.Panel
    Public WithEvents cbo_CostCentreClass As Landevel.UI.XpComboBox
    Friend WithEvents cboUsedFor As Landevel.UI.XpComboBox
    Public WithEvents lblUsedFor As System.Windows.Forms.Label
    Friend WithEvents pnlOptionalPostDated As System.Windows.Forms.Panel
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox
    Friend WithEvents chkPostDated As Landevel.UI.XpCheckBox
    Public WithEvents cbo_VoucherClass As Landevel.UI.XpComboBox
    Public WithEvents lbl_VoucherClass As System.Windows.Forms.Label
    Public WithEvents lbl_CostCentreClass As System.Windows.Forms.Label
    Friend WithEvents pnlAccountName As System.Windows.Forms.Panel
    Private WithEvents Cbo_PartyLedgerList As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblAccount As System.Windows.Forms.Label
    Private WithEvents lbl_CurBalance As System.Windows.Forms.Label
    Friend WithEvents pnlCurrency As System.Windows.Forms.Panel
    Private WithEvents lbl_CurrencyType As System.Windows.Forms.Label
    Public WithEvents cbo_CurrencyType As Landevel.UI.XpComboBox
    Friend WithEvents pnlChequePrinting As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents txtNameOnCheque As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pnlPaymentPeriod As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkPaymentPeriod As Landevel.UI.XpCheckBox2
    Friend WithEvents cmbProject As Landevel.UI.XpComboBox
    Friend WithEvents pnlProject As System.Windows.Forms.Panel
    Private WithEvents lblProject As System.Windows.Forms.Label
    Private WithEvents txtNameOnReceipt As Landevel.UI.XpTextBoxFilter
    Public WithEvents lblNameOnReceipt As System.Windows.Forms.Label
    Public WithEvents txtCrossChequeUsing As Landevel.UI.XpTextBoxFilter
#End Region
#Region "Transaction Grid and Narration Panel"
    Private WithEvents lbl_Narration As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlChequeNo As System.Windows.Forms.Panel
    Private WithEvents pnlBottom As FlowLayoutBorderPanel
    Public WithEvents pnlTop As BorderPanel
    Private WithEvents txtChequeNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents Button1 As DORLEVIA.ToolbarButtonXP
    Friend WithEvents BarItem1 As Syncfusion.Windows.Forms.Tools.XPMenus.BarItem
    Friend WithEvents pnlTDSDetails As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtVCHTDSBANKNAME As Landevel.UI.XpTextBoxFilter
    Friend WithEvents txtTDSCHLNTYPE As Landevel.UI.XpTextBoxFilter
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txt_Narration As Landevel.UI.XpTextBoxFilter
    Friend WithEvents chkIsDeclared As Landevel.UI.XpCheckBox
    Public WithEvents cboFormtoIssue As Landevel.UI.XpComboBox
    Friend WithEvents lblFormtoIssue As System.Windows.Forms.Label
    Friend WithEvents lblFormtoIssueNo As System.Windows.Forms.Label
    Public WithEvents txtFormtoIssueNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblFormtoIssueDate As System.Windows.Forms.Label
    Public WithEvents dtpFormtoIssueDate As BELMEVEL.UI.Controls.TallyDateBlank
    Friend WithEvents pnlFormtoReceive As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblFormtoReceive As System.Windows.Forms.Label
    Public WithEvents cboFormtoReceive As Landevel.UI.XpComboBox
    Public WithEvents txtFormtoReceiveNo As Landevel.UI.XpTextBoxFilter
    Friend WithEvents lblFormtoReceiveNo As System.Windows.Forms.Label
    Friend WithEvents lblFormtoReceiveDate As System.Windows.Forms.Label
    Public WithEvents dtpFormtoReceiveDate As BELMEVEL.UI.Controls.TallyDateBlank
#End Region

#Region "Default Designer Stuff"

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlTop = New BorderPanel()
        Me.lbl_VoucherTypeName = New System.Windows.Forms.Label()
        Me.lbl_No = New System.Windows.Forms.Label()
        Me.txtVoucherNo = New Landevel.UI.XpTextBoxFilter()
        Me.lbl_ReferenceNo = New System.Windows.Forms.Label()
        Me.txt_ReferenceNo = New Landevel.UI.XpTextBoxFilter()
        Me.DTP_VoucherDate = New BELMEVEL.UI.Controls.TallyDate()
        Me.grd = New GridExtensions.DataEntryGrid()
        Me.TotalsPanel1 = New TotalsPanel()
        Me.pnlBottom = New FlowLayoutBorderPanel()
        Me.lbl_Narration = New System.Windows.Forms.Label()
        Me.txt_Narration = New Landevel.UI.XpTextBoxFilter()
        Me.pnlTop.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lbl_VoucherTypeName)
        Me.pnlTop.Controls.Add(Me.lbl_No)
        Me.pnlTop.Controls.Add(Me.txtVoucherNo)
        Me.pnlTop.Controls.Add(Me.lbl_ReferenceNo)
        Me.pnlTop.Controls.Add(Me.txt_ReferenceNo)
        Me.pnlTop.Controls.Add(Me.DTP_VoucherDate)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(640, 32)
        Me.lbl_VoucherTypeName.Location = New System.Drawing.Point(6, 8)
        Me.lbl_VoucherTypeName.Name = "lbl_VoucherTypeName"
        Me.lbl_VoucherTypeName.Size = New System.Drawing.Size(100, 16)
        Me.lbl_No.Location = New System.Drawing.Point(110, 8)
        Me.lbl_No.Name = "lbl_No"
        Me.lbl_No.Size = New System.Drawing.Size(30, 16)
        Me.lbl_No.Text = "No."
        Me.txtVoucherNo.Location = New System.Drawing.Point(140, 5)
        Me.txtVoucherNo.Name = "txtVoucherNo"
        Me.txtVoucherNo.Size = New System.Drawing.Size(80, 20)
        Me.lbl_ReferenceNo.Location = New System.Drawing.Point(230, 8)
        Me.lbl_ReferenceNo.Name = "lbl_ReferenceNo"
        Me.lbl_ReferenceNo.Size = New System.Drawing.Size(40, 16)
        Me.lbl_ReferenceNo.Text = "Ref:"
        Me.txt_ReferenceNo.Location = New System.Drawing.Point(270, 5)
        Me.txt_ReferenceNo.Name = "txt_ReferenceNo"
        Me.txt_ReferenceNo.Size = New System.Drawing.Size(120, 20)
        Me.DTP_VoucherDate.Location = New System.Drawing.Point(520, 5)
        Me.DTP_VoucherDate.Name = "DTP_VoucherDate"
        Me.DTP_VoucherDate.Size = New System.Drawing.Size(90, 20)
        '
        'grd
        '
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Name = "grd"
        Me.TotalsPanel1.BindToGrid = Me.grd
        Me.TotalsPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TotalsPanel1.Name = "TotalsPanel1"
        Me.TotalsPanel1.StartColor = System.Drawing.Color.White
        Me.TotalsPanel1.Size = New System.Drawing.Size(640, 20)
        Me.pnl_grdContainer.Controls.Add(Me.grd)
        Me.pnl_grdContainer.Controls.Add(Me.TotalsPanel1)
        Me.pnl_grdContainer.Controls.Add(Me.pnlBottom)
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.lbl_Narration)
        Me.pnlBottom.Controls.Add(Me.txt_Narration)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(640, 30)
        Me.lbl_Narration.Name = "lbl_Narration"
        Me.lbl_Narration.Size = New System.Drawing.Size(70, 20)
        Me.lbl_Narration.Text = "Narration:"
        Me.txt_Narration.Name = "txt_Narration"
        Me.txt_Narration.Size = New System.Drawing.Size(400, 20)
        '
        'frmVoucher
        '
        Me.ClientSize = New System.Drawing.Size(1000, 480)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmVoucher"
        Me.pnl_grdContainer.BringToFront()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

#End Region
End Class
