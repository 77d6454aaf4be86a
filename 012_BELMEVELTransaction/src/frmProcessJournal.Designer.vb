Partial Class frmProcessJournal

    Private components As System.ComponentModel.IContainer
    Public WithEvents lbl_No As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lbl_VoucherTypeName As Label
    Friend WithEvents pnlVoucherDate As System.Windows.Forms.Panel
    Friend WithEvents DTP_VoucherDate As BELMEVEL.UI.Controls.TallyDate
    Private WithEvents txtVoucherNo As Landevel.UI.XpTextBoxFilter
    Private WithEvents pnlNarration As Panel
    Private WithEvents lbl_DayofWeek As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents pnlTop As BorderPanel
    Friend WithEvents pnlGrids As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblProject2 As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents cmbProject As Landevel.UI.XpComboBox
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Private WithEvents lblStatus As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents Cbo_Status As BELMEVEL.UI.Controls.AutoCompleteCombo
    Friend WithEvents lblNarration As System.Windows.Forms.Label
    Friend WithEvents txtNarration As Landevel.UI.XpTextBox
    Friend WithEvents cboOrderNumber As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblOrderNumber As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents cboSequenceNumber As BELMEVEL.UI.Controls.AutoCompleteCombo
    Private WithEvents lblSequenceNumber As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblItemName As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblQuantity As Syncfusion.Windows.Forms.Tools.AutoLabel
    Private WithEvents lblRoutingNo As Syncfusion.Windows.Forms.Tools.AutoLabel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents grd1 As GridExtensions.DataEntryGrid
    Public WithEvents grd2 As GridExtensions.DataEntryGrid

#Region " Dispose"

    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        MyBase.Dispose(Disposing)
    End Sub

#End Region

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    End Sub

#End Region

End Class
