<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuickPayments
    Inherits frmVoucherBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    ''' <summary>
    ''' The header (number, date, the account paid from, the party paid), the grid of the party's
    ''' bills and the narration below it; the project, currency, cheque and filter controls stay
    ''' uncreated.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlHeader = New System.Windows.Forms.Panel With {.Name = "pnlHeader", .Dock = System.Windows.Forms.DockStyle.Top, .Height = 60}
        Me.lblNo = New System.Windows.Forms.Label With {.Name = "lblNo", .Text = "No.", .AutoSize = True, .Location = New System.Drawing.Point(4, 8)}
        Me.txtVoucherNo = New Landevel.UI.XpTextBox2 With {.Name = "txtVoucherNo", .Location = New System.Drawing.Point(40, 4), .Size = New System.Drawing.Size(90, 21)}
        Me.dtPaymentDate = New BELMEVEL.UI.Controls.TallyDate2 With {.Name = "dtPaymentDate", .Location = New System.Drawing.Point(140, 4), .Size = New System.Drawing.Size(100, 21)}
        Me.chkOptional = New Landevel.UI.XpCheckBox2 With {.Name = "chkOptional", .Text = "Optional", .Location = New System.Drawing.Point(250, 4), .Size = New System.Drawing.Size(90, 21)}
        Me.lblPaymentAccount = New System.Windows.Forms.Label With {.Name = "lblPaymentAccount", .Text = "Payment account", .AutoSize = True, .Location = New System.Drawing.Point(4, 36)}
        Me.cboPaymentAccount = New BELMEVEL.UI.LookUpComboEdit With {.Name = "cboPaymentAccount", .Location = New System.Drawing.Point(110, 32), .Size = New System.Drawing.Size(180, 21)}
        Me.lblPartyAccount = New System.Windows.Forms.Label With {.Name = "lblPartyAccount", .Text = "Party", .AutoSize = True, .Location = New System.Drawing.Point(300, 36)}
        Me.cboPartyAccount = New BELMEVEL.UI.LookUpComboEdit With {.Name = "cboPartyAccount", .Location = New System.Drawing.Point(340, 32), .Size = New System.Drawing.Size(180, 21)}
        Me.pnlHeader.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNo, Me.txtVoucherNo, Me.dtPaymentDate, Me.chkOptional, Me.lblPaymentAccount, Me.cboPaymentAccount, Me.lblPartyAccount, Me.cboPartyAccount})
        Me.grd = New GridExtensions.DataEntryGrid With {.Name = "grd", .Dock = System.Windows.Forms.DockStyle.Fill}
        Me.meNarration = New DevExpress.XtraEditors.MemoEdit With {.Name = "meNarration", .Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 40}
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.meNarration)
        Me.Controls.Add(Me.pnlHeader)
        Me.Name = "frmQuickPayments"
        Me.Text = "Quick Payments"
    End Sub
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents dtPaymentDate As BELMEVEL.UI.Controls.TallyDate2
    Friend WithEvents lblDayOfWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents cboPaymentAccount As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblPaymentAccount As System.Windows.Forms.Label
    Friend WithEvents grd As GridExtensions.DataEntryGrid
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblPaymentCurrentBalance As System.Windows.Forms.Label
    Friend WithEvents txtVoucherNo As Landevel.UI.XpTextBox2
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents lblPartyCurrentBalance As System.Windows.Forms.Label
    Friend WithEvents cboPartyAccount As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblPartyAccount As System.Windows.Forms.Label
    Friend WithEvents chkOptional As Landevel.UI.XpCheckBox2
    Friend WithEvents cboProject As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents pnlFooter As TotalsPanel
    Friend WithEvents meNarration As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblNarration As System.Windows.Forms.Label
    Friend WithEvents dtFilterDate As BELMEVEL.UI.Controls.TallyDate2
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents seplblFilter As SeparatorLabel
    Friend WithEvents chkDueDateFilter As Landevel.UI.XpCheckBox2
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCurrency As System.Windows.Forms.Label
    Friend WithEvents cboCurrency As BELMEVEL.UI.LookUpComboEdit
    Friend WithEvents txtChequeNo As Landevel.UI.XpTextBox2
    Friend WithEvents lblChequeNo As System.Windows.Forms.Label
    Friend WithEvents pnlChequeDetails As System.Windows.Forms.Panel
    Friend WithEvents lblNameOnCheque As System.Windows.Forms.Label
    Friend WithEvents txtNameOnCheque As Landevel.UI.XpTextBox2
    Friend WithEvents lblCrossChequeUsing As System.Windows.Forms.Label
    Friend WithEvents txtCrossChequeUsing As Landevel.UI.XpTextBox2
End Class
