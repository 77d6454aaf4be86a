' Checks that the account reports' options dialogs hold the options chosen in an earlier F12
' dialog, show the parameters they are handed, and list the ledgers they should. The report tests
' open a report over ReportCo with Open and then press F12 twice through Customize: the first
' dialog sets an option and the second reads it back. The dialog tests build a dialog directly
' from a parameter object, and use the shared Field helper to reach its private controls by name.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>
''' The options dialogs of the account reports over ReportCo (see AccountReportsTests for its ledgers and
''' vouchers): what they list, what they take, and the options they show again.
''' </summary>
Partial Public Class AccountReportsTests

    <Fact>
    Public Sub BalanceSheetF12ShowsTheValuationTypeChosenLastTime()
        Dim shown As String = Nothing
        Dim listed As Integer
        WithMain(Sub(main)
                     Open("BalanceSheet")
                     ' Index 1 is picked in the first dialog. The second dialog must then show
                     ' "Closing" while still listing both valuation choices.
                     Customize(main, Sub(dlg) CType(Field(dlg, "cboValuation"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedIndex = 1)
                     Customize(main, Sub(dlg)
                                         Dim valuation As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "cboValuation"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                                         shown = valuation.Text
                                         listed = valuation.Items.Count
                                     End Sub)
                 End Sub)
        Assert.Equal("Closing", shown)
        Assert.Equal(2, listed)
    End Sub

    <Fact>
    Public Sub BalanceSheetF12ShowsPercentUntickedAsLeftLastTimeInTheVerticalForm()
        ' This starts as True, so the False assertion below passes only if the second dialog
        ' really ran and reported the box unticked.
        Dim shown As Boolean = True
        WithMain(Sub(main)
                     Open("BalanceSheet")
                     Customize(main, Sub(dlg)
                                         ' Vertical is ticked first, so the Percent state is
                                         ' checked in the vertical layout of the dialog.
                                         CType(Field(dlg, "chkVertical"), CheckBox).Checked = True
                                         CType(Field(dlg, "chkPercent"), CheckBox).Checked = False
                                     End Sub)
                     Customize(main, Sub(dlg) shown = CType(Field(dlg, "chkPercent"), CheckBox).Checked)
                 End Sub)
        Assert.False(shown)
    End Sub

    <Fact>
    Public Sub CostCentreMonthlySummaryOptionsShowTheOptionsTheyAreGiven()
        WithMain(Sub(main)
                     Using dlg As New DlgCRCCMontlySummary(New ParamCCMonthly With {.CostCentre = ""}, "")
                         ' UpdateControls copies the parameters onto the check boxes. Both flags
                         ' are True here, so both boxes must come out ticked.
                         dlg.UpdateControls(New ParamCCMonthly With {.CostCentre = "", .ShowAverage = True, .ShowPercentage = True})
                         Assert.True(CType(Field(dlg, "chkAverage"), CheckBox).Checked)
                         Assert.True(CType(Field(dlg, "chkPercent"), CheckBox).Checked)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub LedgerPaymentPerformanceOptionsListTheDebtorsAndCreditorsLedgers()
        WithMain(Sub(main)
                     Using dlg As New DlgCRLedgerPaymentPerformance(New ParamLedgerPaymentPerformance With {.LedgerName = "Ravi Traders"}, "")
                         ' The dialog is shown with main as owner and the message queue is then
                         ' pumped, so it loads and fills its ledger list before the combo is read.
                         dlg.Show(main)
                         Application.DoEvents()
                         Dim ledgers As BELMEVEL.UI.Controls.AutoCompleteCombo = CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo)
                         ' Only the Sundry Creditors ledger (Mehta Supplies) and the Sundry
                         ' Debtors ledger (Ravi Traders) may appear, in this order. Cash, bank,
                         ' expense and capital ledgers are left out. The LedgerName given in the
                         ' parameters must be the text selected.
                         Assert.Equal({"Mehta Supplies", "Ravi Traders"}, Enumerable.Range(0, ledgers.Items.Count).Select(Function(i) ledgers.GetItemText(ledgers.Items(i))).ToArray())
                         Assert.Equal("Ravi Traders", ledgers.Text)
                     End Using
                 End Sub)
    End Sub
End Class
