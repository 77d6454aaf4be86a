<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuickPayments
    Inherits frmVoucherBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
