''' <summary>
''' The maintenance look-ups against the open company's database.
''' </summary>
<Collection("Database")>
Public Class MaintenanceQueryTests
    Private ReadOnly db As CompanyDatabase

    Public Sub New(ByVal fixture As CompanyDatabase)
        db = fixture
    End Sub

    <Fact>
    Public Sub PaymentsOfTheSameUserAmountAndDateArePaired()
        ' Payments (type 1, of the Payment kind) as the program saves them: who entered them, amount, date; P5 cancelled.
        db.Execute(CompanyDatabase.Name,
            "INSERT INTO Vouchers (VoucherTypesID, VoucherNumber, EnteredBy, Amount, VoucherDate, IsCancelled) VALUES (1, 'P1', '7', 500, '2026-12-01', 0), (1, 'P2', '7', 500, '2026-12-01', 0), (1, 'P3', '7', 500, '2026-12-02', 0), (1, 'P4', '8', 500, '2026-12-01', 0), (1, 'P5', '7', 500, '2026-12-01', 1)")

        Dim dt As DataTable = New SearchDuplicatePaymentEntries().FillDataTable()

        Dim pairs As List(Of String) = dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("DupTransactionNo")) & "-" & CStr(r("tac_financialTrn_TranNo"))).OrderBy(Function(s) s).ToList()
        Assert.Equal(New String() {"P1-P2", "P2-P1"}, pairs)
    End Sub

    <Fact>
    Public Sub VouchersWithLinesLeftUnallocatedAreListed()
        ' Item lines of vouchers 7, 8 and 9: 7's has no quantity and no batch line, 8's a quantity, 9's a batch line.
        db.Execute(CompanyDatabase.Name,
            "INSERT INTO InventoryAllocation (VouchersID, LedgerID, ID, Quantity) VALUES (7, 3, 1, 0), (8, 3, 1, 5), (9, 3, 1, 0)",
            "INSERT INTO BatchAllocations (VouchersID, LedgerID, InventoryID, Quantity) VALUES (9, 3, 1, 0)")

        Dim dt As DataTable = New DeleteIncompleteEntries().FillDataTable()

        Assert.Equal(New Integer() {7}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
    End Sub

End Class
