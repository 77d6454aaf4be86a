Imports System.Data
Imports BELMEVEL

''' <summary>Tools > Repair Active Company: 007's look-ups of incomplete entries and of payments entered twice (V17).</summary>
<Collection("Company")>
Public Class VoucherRepairTests
    Private ReadOnly db As CompanyDatabaseFixture

    Public Sub New(ByVal fixture As CompanyDatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub RepairDeletesTheEntriesLeftIncompleteAndListsThePaymentsEnteredTwice()
        Dim payment As String = "INSERT INTO tac_financialTrn (tac_financialTrn_TranNo, tac_financialTrn_createUserId, TAC_FINANCIALTRN_AMOUNTLOCAL, TAC_FINANCIALTRN_TRANDATE, tac_financialTrn_ownerType, tac_financialTrn_isDelete, TAC_FINANCIALTRN_OWNERCLASSID) VALUES ('{0}', 3, 650, '2026-11-03', 5, 0, 'IBPay')"
        db.Execute("HomeCo", "INSERT INTO Vouchers (EntityType, VoucherTypesID, VoucherNumber, VoucherDate, Narration, Amount) VALUES ('SalesVoucher', 5, 'S-90', '2026-11-02', 'Incomplete sale', 80)",
                   "INSERT INTO tac_itemTrnLine (tac_itemTrnLine_Header5Value) SELECT VouchersID FROM Vouchers WHERE Narration = 'Incomplete sale'",
                   String.Format(payment, "BP-1"), String.Format(payment, "BP-2"))
        Dim seen As List(Of String) = Nothing
        VoucherJobsTests.WithMain(Sub(main) seen = VoucherJobsTests.Answering(Sub(box) VoucherJobsTests.Click(box, If(box.Controls.OfType(Of Button)().Any(Function(b) b.Text.Replace("&", "") = "Yes"), "Yes", "OK")),
                                                                               Sub() CType(Field(main, "bbiRepairActiveCompany"), DevExpress.XtraBars.BarItem).PerformClick()))
        Assert.Equal(2, seen.Count)
        Assert.StartsWith("Entries left incomplete: vouchers ", seen(0))
        Assert.Equal("Payments entered twice: BP-1 and BP-2 (650.00, 03-Nov-2026); BP-2 and BP-1 (650.00, 03-Nov-2026)", seen(1))
        Assert.Equal(0, db.Query("HomeCo", "SELECT VouchersID FROM Vouchers WHERE Narration = 'Incomplete sale'").Rows.Count)
    End Sub
End Class
