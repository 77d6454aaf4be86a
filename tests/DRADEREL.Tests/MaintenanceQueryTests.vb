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
            "CREATE TABLE tac_financialTrn (tac_financialTrn_PrimaryKey INT, tac_financialTrn_TranNo NVARCHAR(20), tac_financialTrn_createUserId INT, TAC_FINANCIALTRN_AMOUNTLOCAL DECIMAL(18,2), TAC_FINANCIALTRN_TRANDATE DATETIME, tac_financialTrn_ownerType INT, tac_financialTrn_isDelete BIT, TAC_FINANCIALTRN_OWNERCLASSID NVARCHAR(20))",
            "INSERT INTO tac_financialTrn VALUES (1, 'P1', 7, 500, '2026-12-01', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn VALUES (2, 'P2', 7, 500, '2026-12-01', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn VALUES (3, 'P3', 7, 500, '2026-12-02', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn VALUES (4, 'P4', 8, 500, '2026-12-01', 5, 0, 'IBPay')",
            "INSERT INTO tac_financialTrn VALUES (5, 'P5', 7, 500, '2026-12-01', 5, 1, 'IBPay')")

        Dim dt As DataTable = New SearchDuplicatePaymentEntries().FillDataTable()

        Dim pairs As List(Of String) = dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("DupTransactionNo")) & "-" & CStr(r("tac_financialTrn_TranNo"))).OrderBy(Function(s) s).ToList()
        Assert.Equal(New String() {"P1-P2", "P2-P1"}, pairs)
    End Sub

End Class
