''' <summary>
''' The maintenance look-ups (V17) against the open company's database.
''' </summary>
<Collection("Database")>
Public Class MaintenanceQueryTests
    Private ReadOnly db As CompanyDatabase

    Public Sub New(ByVal fixture As CompanyDatabase)
        db = fixture
    End Sub

    <Fact>
    Public Sub PaymentsOfTheSameUserAmountAndDateArePaired()
        db.Execute(CompanyDatabase.Name,
            "INSERT INTO tac_financialTrn (tac_financialTrn_TranNo, tac_financialTrn_createUserId, TAC_FINANCIALTRN_AMOUNTLOCAL, TAC_FINANCIALTRN_TRANDATE, tac_financialTrn_ownerType, tac_financialTrn_isDelete, TAC_FINANCIALTRN_OWNERCLASSID) VALUES ('P1', 7, 500, '2026-12-01', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn (tac_financialTrn_TranNo, tac_financialTrn_createUserId, TAC_FINANCIALTRN_AMOUNTLOCAL, TAC_FINANCIALTRN_TRANDATE, tac_financialTrn_ownerType, tac_financialTrn_isDelete, TAC_FINANCIALTRN_OWNERCLASSID) VALUES ('P2', 7, 500, '2026-12-01', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn (tac_financialTrn_TranNo, tac_financialTrn_createUserId, TAC_FINANCIALTRN_AMOUNTLOCAL, TAC_FINANCIALTRN_TRANDATE, tac_financialTrn_ownerType, tac_financialTrn_isDelete, TAC_FINANCIALTRN_OWNERCLASSID) VALUES ('P3', 7, 500, '2026-12-02', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn (tac_financialTrn_TranNo, tac_financialTrn_createUserId, TAC_FINANCIALTRN_AMOUNTLOCAL, TAC_FINANCIALTRN_TRANDATE, tac_financialTrn_ownerType, tac_financialTrn_isDelete, TAC_FINANCIALTRN_OWNERCLASSID) VALUES ('P4', 8, 500, '2026-12-01', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn (tac_financialTrn_TranNo, tac_financialTrn_createUserId, TAC_FINANCIALTRN_AMOUNTLOCAL, TAC_FINANCIALTRN_TRANDATE, tac_financialTrn_ownerType, tac_financialTrn_isDelete, TAC_FINANCIALTRN_OWNERCLASSID) VALUES ('P5', 7, 500, '2026-12-01', 5, 1, 'IBPay')")

        Dim dt As DataTable = New SearchDuplicatePaymentEntries().FillDataTable()

        Dim pairs As List(Of String) = dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("DupTransactionNo")) & "-" & CStr(r("tac_financialTrn_TranNo"))).OrderBy(Function(s) s).ToList()
        Assert.Equal(New String() {"P1-P2", "P2-P1"}, pairs)
    End Sub

    <Fact>
    Public Sub VouchersWithLinesLeftUnallocatedAreListed()
        db.Execute(CompanyDatabase.Name,
            "INSERT INTO tac_itemTrnLine (tac_itemTrnLine_Header5Value, tacifc_XXitemTrnLineAllocations_AllocatedQuantity) VALUES (7, 0)",
            "INSERT INTO tac_itemTrnLine (tac_itemTrnLine_Header5Value, tacifc_XXitemTrnLineAllocations_AllocatedQuantity) VALUES (8, 5)",
            "INSERT INTO tac_itemTrnLine (tac_itemTrnLine_Header5Value, tacifc_XXitemTrnLineAllocations_AllocatedQuantity) VALUES (9, 0)",
            "INSERT INTO tacifc_XXItemTrnLineAllocations (tacifc_XXitemTrnLineAllocations_Header7Value) SELECT tac_itemTrnLine_PrimaryKey FROM tac_itemTrnLine WHERE tac_itemTrnLine_Header5Value = 9")

        Dim dt As DataTable = New DeleteIncompleteEntries().FillDataTable()

        Assert.Equal(New Integer() {7}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
    End Sub

End Class
