' Saves excise payments through their window, reopens each by drilling down from the voucher list,
' and checks the result. It covers what the reopened window shows, that saving it again alters the
' same voucher in place, and that Delete removes the voucher with its allocations. Reopen looks up
' the voucher id by narration and returns a payment window other than the one used to save, so
' each test gives its payment a narration of its own. Payments reads the stored lines back as
' strings for comparison.
Imports BELMEVEL.UI

''' <summary>An excise payment (012 frmExcisePymtRcptNew) reopened from the voucher list: its lines' descriptions and the party's balance before it.</summary>
<Collection("Company")>
Public Class ExcisePaymentReopenedTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub AReopenedExcisePaymentShowsItsDescriptionAndTheBanksBalanceBeforeIt()
        ' The bank opens at 20000 with BalanceType 0, and an earlier payment P-EXR takes 300 from
        ' it with DeemedPositive 0. The label read below should therefore show 20000 - 300 =
        ' 19,700.00 Dr, the balance before the new 150 payment.
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID, OpeningBalance, BalanceType) VALUES ('Duty Bank R', 220, 20000, 0)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Excise Duty R', 140)",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Amount) VALUES (1, '2001-04-02', 'Payment', 'P-EXR', 300)",
                   "INSERT INTO AccountingAllocations (VouchersID, LedgerID, Amount, DeemedPositive) SELECT v.VouchersID, l.ID, 300, 0 FROM Vouchers v, LEDGER l WHERE v.VoucherNumber = 'P-EXR' AND l.Name = 'Duty Bank R'")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = ExcisePaymentTypeNameTests.SaveExcisePayment(main, "Duty Bank R", "Duty reopened", "Excise Duty R", "Dec duty", "150")

                                      Dim reopened As Form = Reopen(main, f, "Duty reopened")
                                      ' Each row joins ledger, description and amount with '|';
                                      ' the last row is the grid's blank entry line, at 0.00.
                                      Assert.Equal(New String() {"Excise Duty R|Dec duty|150.00", "||0.00"}, OtherVoucherWindowsTests.Rows(reopened, "grd", 1, 1, 2, 3))
                                      Assert.Equal("19,700.00 Dr", reopened.Controls.Find("lbl_PartyCurBalance", True).Single().Text)
                                  End Sub)
    End Sub

    ''' <summary>Drills down from the voucher list into the excise payment with that narration; the window it opened (not f).</summary>
    Private Function Reopen(ByVal main As MDIMain, ByVal f As Form, ByVal narration As String) As Form
        ' Rows(0)(0) throws when no voucher has that narration, so a save that did not happen
        ' stops the test here.
        OtherVoucherWindowsTests.DrillDown(main, CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = '" & narration & "'").Rows(0)(0)))
        ' Takes the last matching entry of MdiChildren; excluding f keeps the window that did the
        ' saving from being returned as the reopened one.
        Return main.MdiChildren.Last(Function(w) TypeOf w Is BELMEVEL.Transaction.frmExcisePymtRcptNew AndAlso w IsNot f)
    End Function

    ''' <summary>The excise payments (voucher type 304) with a line of that ledger: id, amount and their lines (ledger, amount, Dr).</summary>
    Private Function Payments(ByVal ledger As String) As String()
        ' The IN subquery picks every type-304 voucher with a line on the ledger, and the joins
        ' then list all lines of those vouchers, not only that ledger's. E.g. one payment of 175
        ' yields two strings, its duty line and its bank line, both carrying the voucher's id and
        ' amount.
        Return db.Query("HomeCo", "SELECT v.VouchersID, v.Amount, l.Name, a.Amount, a.DeemedPositive FROM Vouchers v INNER JOIN AccountingAllocations a ON a.VouchersID = v.VouchersID INNER JOIN LEDGER l ON l.ID = a.LedgerID WHERE v.VoucherTypesID = 304 AND v.VouchersID IN (SELECT VouchersID FROM AccountingAllocations WHERE LedgerID = (SELECT ID FROM LEDGER WHERE Name = '" & ledger & "')) ORDER BY a.AccountingAllocationsID") _
            .Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0} {1:0.00} {2} {3:0.00} {4}", r(0), CDec(r(1)), r(2), CDec(r(3)), CBool(r(4)))).ToArray()
    End Function

    <Fact>
    Public Sub AReopenedExcisePaymentSavedAgainIsAlteredInPlace()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Duty Bank A', 220)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Excise Duty A', 140)")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = ExcisePaymentTypeNameTests.SaveExcisePayment(main, "Duty Bank A", "Duty altered", "Excise Duty A", "Dec duty", "150")
                                      ' The id is read before reopening so the check below can
                                      ' show the altered voucher kept it.
                                      Dim id As Object = db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Duty altered'").Rows(0)(0)

                                      Dim reopened As Form = Reopen(main, f, "Duty altered")
                                      ' Changes the amount of the first duty line from 150 to 175.
                                      OtherVoucherWindowsTests.Enter(reopened, "grd", 1, 3, "175")
                                      VoucherJobsTests.Answering(Sub(d) d.Close(), Sub() CType(reopened.Controls.Find("btnSave", True).Single(), Button).PerformClick())
                                      ' Same id, voucher amount 175, duty line False and bank line
                                      ' True, each at 175; a second voucher from the re-save would
                                      ' add two more strings.
                                      Assert.Equal({id & " 175.00 Excise Duty A 175.00 False", id & " 175.00 Duty Bank A 175.00 True"}, Payments("Excise Duty A"))
                                  End Sub)
    End Sub

    <Fact>
    Public Sub DeleteOnAReopenedExcisePaymentRemovesItWithItsLines()
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Duty Bank D', 220)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Excise Duty D', 140)")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = ExcisePaymentTypeNameTests.SaveExcisePayment(main, "Duty Bank D", "Duty deleted", "Excise Duty D", "Dec duty", "150")

                                      ' Delete is clicked on the reopened window, not on f.
                                      CType(Reopen(main, f, "Duty deleted").Controls.Find("btnDelete", True).Single(), Button).PerformClick()
                                      Assert.Empty(Payments("Excise Duty D"))
                                      ' Both the lines and the voucher row itself must be gone.
                                      Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Duty deleted'").Rows.Count)
                                  End Sub)
    End Sub
End Class
