''' <summary>
''' Lets the user pick a debtor or creditor ledger and a detailed flag for the payment performance
''' report, kept in a ParamLedgerPaymentPerformance. Load fills the ledger list first and then shows
''' the stored values; UpdateReportParameters copies the controls back into the same object that
''' GetObjectToSerialize returns. UpdateControls swaps that object without refreshing the controls.
''' </summary>
<System.Serializable()> _
Public Class DlgCRLedgerPaymentPerformance
  Inherits BaseDlgReportCustomize
  Implements IReportCustomizeDialog


    Dim dt As DataTable

  Public DisplayOptions As ParamLedgerPaymentPerformance
  Private sWindowID As String
  Public Sub New(ByVal prop As ParamLedgerPaymentPerformance, _
      ByVal strWindowID As String, _
      Optional ByVal bFontTab As Boolean = True, _
      Optional ByVal bChartTab As Boolean = True, _
      Optional ByVal bDateTab As Boolean = True, _
      Optional ByVal eTab As eTabIndex = eTabIndex.Appearance, _
      Optional ByVal iUserTabIndex As Integer = 0, _
      Optional ByVal selectControl As Object = Nothing)

    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    DisplayOptions = prop
    sWindowID = strWindowID
    ' Add any initialization after the InitializeComponent() call.

    Me.TabControlExt2.TabPages.Insert(0, Me.TabPageTitle)
    Me.TabControlExt2.TabPages.Insert(1, Me.TabPageFont)
    Me.TabControlExt2.TabPages.Insert(2, Me.TabPageChart)
  End Sub

  Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling comes first so that the stored ledger name is among the items when ComboValue is
        ' set.
        FillLedgerCombo()
        Me.CboLedgerName.ComboValue = Me.DisplayOptions.LedgerName
        Me.chkDetailed.Checked = Me.DisplayOptions.Detailed
  End Sub
  Private Sub FillLedgerCombo()
        ' Ledgers under DEBTORS and under CREDITORS, joined through SQL.AndOrOr and ordered by
        ' ledger name, with Ledger_Name as the listed column.
        Common.BELMEVEL_Combo(CboLedgerName, _
            SQLString.SelectLedger + SQLString.WhereLikeGroup & _
            SQL.DoubleQ(SQL.Group.DEBTORS) & SQL.AndOrOr & _
            SQLString.WhereLikeGroup & _
            SQL.DoubleQ(SQL.Group.CREDITORS) & _
            SQLString.OrderBy & SQLString.FN_LEDGERNAME, _
            "Ledger_Name")
  End Sub
  Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
    Return Me.DisplayOptions
  End Function
  Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
    Return Me.sWindowID
  End Function

  Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
    Me.DisplayOptions = CType(prop, ParamLedgerPaymentPerformance)
  End Sub
  Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters
    ' No check is made here, so an empty selection is stored as it is.
    Me.DisplayOptions.LedgerName = Me.CboLedgerName.ComboValue
    Me.DisplayOptions.Detailed = Me.chkDetailed.Checked
  End Sub
End Class
