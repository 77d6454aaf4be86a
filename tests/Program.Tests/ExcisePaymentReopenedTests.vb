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
        db.Execute("HomeCo", "INSERT INTO LEDGER (Name, ParentID, OpeningBalance, BalanceType) VALUES ('Duty Bank R', 220, 20000, 0)", "INSERT INTO LEDGER (Name, ParentID) VALUES ('Excise Duty R', 140)",
                   "INSERT INTO Vouchers (VoucherTypesID, VoucherDate, EntityType, VoucherNumber, Amount) VALUES (1, '2001-04-02', 'Payment', 'P-EXR', 300)",
                   "INSERT INTO AccountingAllocations (VouchersID, LedgerID, Amount, DeemedPositive) SELECT v.VouchersID, l.ID, 300, 0 FROM Vouchers v, LEDGER l WHERE v.VoucherNumber = 'P-EXR' AND l.Name = 'Duty Bank R'")
        VoucherJobsTests.WithMain(Sub(main)
                                      main.Show()
                                      Dim f As Form = ExcisePaymentTypeNameTests.SaveExcisePayment(main, "Duty Bank R", "Duty reopened", "Excise Duty R", "Dec duty", "150")

                                      OtherVoucherWindowsTests.DrillDown(main, CInt(db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Duty reopened'").Rows(0)(0)))
                                      Dim reopened As Form = main.MdiChildren.Last(Function(w) TypeOf w Is BELMEVEL.Transaction.frmExcisePymtRcptNew AndAlso w IsNot f)
                                      Assert.Equal(New String() {"Excise Duty R|Dec duty|150.00", "||0.00"}, OtherVoucherWindowsTests.Rows(reopened, "grd", 1, 1, 2, 3))
                                      Assert.Equal("19,700.00 Dr", reopened.Controls.Find("lbl_PartyCurBalance", True).Single().Text)
                                  End Sub)
    End Sub
End Class
