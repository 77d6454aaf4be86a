Imports BELMEVEL.Essential

''' <summary>
''' Lets the user pick a bank or cash account, a periodicity and five display checkboxes for the
''' ledger monthly summary, all kept in a ParamLedgerMonthlySummary. The constructor fills the
''' account list, Load copies the stored values into the controls, and UpdateReportParameters checks
''' that an account is chosen before copying every control back. A check-state handler ties the
''' Average option to Net Transactions, so it can be on only while Net Transactions is on.
''' </summary>
<System.Serializable()> _
Public Class DlgCRLedgerMonthlySummary
  Inherits BaseDlgReportCustomize
  Implements IReportCustomizeDialog

  Public DisplayOptions As ParamLedgerMonthlySummary
  Private sWindowID As String
  Public Sub New(ByVal prop As ParamLedgerMonthlySummary, _
      ByVal strWindowID As String, _
      Optional ByVal bFontTab As Boolean = True, _
      Optional ByVal bChartTab As Boolean = True, _
      Optional ByVal bDateTab As Boolean = True, _
      Optional ByVal eTab As eTabIndex = eTabIndex.Appearance, _
      Optional ByVal iUserTabIndex As Integer = 0, _
      Optional ByVal selectControl As Object = Nothing)

    MyBase.New(prop, strWindowID, bFontTab, bChartTab, bDateTab, eTab, iUserTabIndex, selectControl)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    DisplayOptions = prop
    sWindowID = strWindowID
    ' Add any initialization after the InitializeComponent() call.

    Me.TabControlExt2.TabPages.Insert(0, Me.TabPageTitle)
    Me.TabControlExt2.TabPages.Insert(1, Me.TabPageFont)
    Me.TabControlExt2.TabPages.Insert(2, Me.TabPageChart)
    ' The list is filled here, before Load sets ComboValue, so the stored name can be found among
    ' the items.
    FillLedgerCombo()
  End Sub

  Private Sub frmCustomize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.CboLedgerName.ComboValue = Me.DisplayOptions.LedgerName
    Me.cboPeriodicity.ComboValue = Me.DisplayOptions.Periodicity
    ' chkAverage is set before chkNettTrans; if the chkNettTrans assignment below changes its
    ' state to unchecked, the handler clears and disables chkAverage again.
    Me.chkAverage.Checked = Me.DisplayOptions.chkAverage
    Me.chkCloseBal.Checked = Me.DisplayOptions.chkCloseBal
    Me.chkHighLow.Checked = Me.DisplayOptions.chkHighLow
    Me.chkNettTrans.Checked = Me.DisplayOptions.chkNettTrans
    Me.chkPercent.Checked = Me.DisplayOptions.chkPercent
  End Sub
  Public Function GetObjectToSerialize() As Object Implements IReportCustomizeDialog.GetObjectToSerialize
    Return Me.DisplayOptions
  End Function
  Public Function GetReportWindowID() As String Implements IReportCustomizeDialog.GetReportWindowID
    Return Me.sWindowID
  End Function

  Public Sub UpdateControls(ByVal prop As Object) Implements BELMEVEL.IReportCustomizeDialog.UpdateControls
    Me.DisplayOptions = CType(prop, ParamLedgerMonthlySummary)
  End Sub
  Public Sub UpdateReportParameters() Implements BELMEVEL.IReportCustomizeDialog.UpdateReportParameters

    ' The check comes before any assignment, so a failed check leaves all seven stored fields
    ' unchanged.
    If Me.CboLedgerName.ComboValue = "" Then
      Me.CboLedgerName.Focus()
      Throw New BELMEVELException(BELMEVELException.ErrorType.INVALID_FORMAT, _
          "Please select a ledger to proceed.")
    End If

    Me.DisplayOptions.LedgerName = Me.CboLedgerName.ComboValue
    ' Periodicity is stored as the combo text itself, with no mapping.
    Me.DisplayOptions.Periodicity = Me.cboPeriodicity.ComboValue
    Me.DisplayOptions.chkAverage = Me.chkAverage.Checked
    Me.DisplayOptions.chkCloseBal = Me.chkCloseBal.Checked
    Me.DisplayOptions.chkHighLow = Me.chkHighLow.Checked
    Me.DisplayOptions.chkNettTrans = Me.chkNettTrans.Checked
    Me.DisplayOptions.chkPercent = Me.chkPercent.Checked

  End Sub

  Private Sub FillLedgerCombo()
    ' Lists the groups under BANK and under CASH and the ledgers of those two groups as one UNION, with
    ' Group_Name as both shown text and value.
    Common.BELMEVEL_Combo(CboLedgerName, _
        SQLString.SelectGroup & SQL.DoubleQ(SQL.Group.BANK) & _
        SQLString.UNION & SQLString.SelectGroup & SQL.DoubleQ(SQL.Group.CASH) & _
        SQLString.UNION & SQLString.SelectLedger & SQLString.WhereLikeGroup & SQL.DoubleQ(SQL.Group.BANK) & " OR" & SQLString.WhereLikeGroup & SQL.DoubleQ(SQL.Group.CASH), _
        "Group_Name", "Group_name", False)
  End Sub

  ''' <summary>
  ''' Unchecking Net Transactions clears and disables Average; checking it again only re-enables
  ''' Average and leaves it unchecked.
  ''' </summary>
  Private Sub chkNettTrans_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNettTrans.CheckStateChanged
    If chkNettTrans.Checked = False Then
      Me.chkAverage.Checked = False
      Me.chkAverage.Enabled = False
    Else
      Me.chkAverage.Enabled = True
    End If
  End Sub
End Class
