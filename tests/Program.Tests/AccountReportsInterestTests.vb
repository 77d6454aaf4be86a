' Checks the ledger interest and group interest reports over ReportCo. The test switches interest
' on for two ledgers, gives each a rate and style in LedgerInterestDetail, and sets an opening
' balance on Ravi Traders. It then sets each report's period and ledger or group through Customize
' and reads the grids. A Finally block clears the opening balances so that later tests on the same
' database see none.
Imports BELMEVEL
Imports BELMEVEL.Reports

''' <summary>Ledger and group interest, over ReportCo (see AccountReportsTests for its vouchers).</summary>
Partial Public Class AccountReportsTests

    ''' <summary>
    ''' Ravi Traders at 18 % on 365-day years, with an opening balance of 2000 Dr: 2000 Dr from 1-Dec-2026,
    ''' 14 days: 13.81; 10000 Dr from 15-Dec-2026, 17 days to 31-Dec: 83.84.
    ''' Mehta Supplies at 12 % by calendar months: 4000 Dr from 5-Nov-2026, 26/30 of November's 40 and
    ''' all of December's 40: 74.67.
    ''' </summary>
    <Fact>
    Public Sub LedgerInterestWorksTheInterestOnTheBalanceRangeByRange()
        db.Execute("ReportCo", "UPDATE LEDGER SET IsInterestOn = 1 WHERE Name IN ('Ravi Traders', 'Mehta Supplies')")
        ' NOT EXISTS keeps a repeated run from adding a second detail row per ledger. Ravi Traders
        ' gets rate 18 with style 1, and Mehta Supplies gets rate 12 with style 2.
        db.Execute("ReportCo", "INSERT INTO LedgerInterestDetail (BillID, InterestRate, Style) SELECT ID, CASE WHEN Name = 'Ravi Traders' THEN 18 ELSE 12 END, CASE WHEN Name = 'Ravi Traders' THEN 1 ELSE 2 END " &
                   "FROM LEDGER WHERE IsInterestOn = 1 AND NOT EXISTS (SELECT 1 FROM LedgerInterestDetail d WHERE d.BillID = LEDGER.ID)")
        ' BalanceType 0 gives the Dr side. Over 14 days this yields 2000 × 0.18 × 14 / 365 =
        ' 13.81.
        db.Execute("ReportCo", "UPDATE LEDGER SET OpeningBalance = 2000, BalanceType = 0 WHERE Name = 'Ravi Traders'")
        ' Try and Finally make sure the opening balance is removed even when an assertion fails.
        Try
            WithMain(Sub(main)
                         Dim report As Form = Open("LedgerInterest")
                         Customize(main, Sub(dlg)
                                             Period(dlg, New Date(2026, 12, 1), New Date(2026, 12, 31))
                                             CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo).ComboValue = "Ravi Traders"
                                         End Sub)
                         ' The columns read are particulars, Dr/Cr, amount, days and interest. The
                         ' second row is 10000 × 0.18 × 17 / 365 = 83.84.
                         Assert.Equal({"Opening Balance Dr 2000 14 13.81", "J-2 Dr 10000 17 83.84"}, Rows(Grid(report, "grd"), 1, 2, 4, 7, 9))
                         Customize(main, Sub(dlg)
                                             Period(dlg, New Date(2026, 11, 1), New Date(2026, 12, 31))
                                             CType(Field(dlg, "CboLedgerName"), BELMEVEL.UI.Controls.AutoCompleteCombo).ComboValue = "Mehta Supplies"
                                         End Sub)
                         ' Row 0, column 9 of the totals grid holds the period's interest. That is
                         ' 26/30 of 40 plus 40, which rounds to 74.67.
                         Assert.Equal(74.67D, Grid(report, "grdGT").Float(0, 9))
                         Assert.Equal("Interest: Mehta Supplies", report.Text)
                         report = Open("GroupInterest")
                         ' Before any options change, the group report lists only Ravi Traders.
                         Assert.Equal({"Ravi Traders"}, Rows(Grid(report, "grd"), 1))
                         Customize(main, Sub(dlg)
                                             Period(dlg, New Date(2026, 11, 1), New Date(2026, 12, 31))
                                             ' The group is chosen by its GroupID, which is read
                                             ' from the company's Group table.
                                             CType(Field(dlg, "cboGroupName"), BELMEVEL.UI.Controls.AutoCompleteCombo).SelectedValue = db.Query("ReportCo", "SELECT GroupID FROM [Group] WHERE Name = 'Sundry Creditors'").Rows(0)(0)
                                         End Sub)
                         ' The three columns read are the ledger name, the 4000 balance and the
                         ' interest.
                         Assert.Equal({"Mehta Supplies 4000 74.67"}, Rows(Grid(report, "grd"), 1, 2, 3))
                     End Sub)
        Finally
            ' This resets OpeningBalance and BalanceType on every ledger, not only on Ravi
            ' Traders.
            db.Execute("ReportCo", "UPDATE LEDGER SET OpeningBalance = NULL, BalanceType = NULL")
        End Try
    End Sub
End Class
