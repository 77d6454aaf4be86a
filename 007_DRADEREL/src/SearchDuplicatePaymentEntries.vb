''' <summary>
''' Finds possible duplicate payments by joining the financial transaction table to itself. Two
''' different, undeleted transactions match when they have the same creating user, local amount and
''' transaction date, and both have owner type 5 and owner class 'IBPay'. Each match yields one row,
''' so every pair appears twice, once from each side. The table is filled directly through the
''' company's connection string.
''' </summary>
Public Class SearchDuplicatePaymentEntries

    Public Function FillDataTable() As DataTable
        Dim sbQuery As New System.Text.StringBuilder
        sbQuery.Append("select a.tac_financialTrn_TranNo as DupTransactionNo,a.TAC_FINANCIALTRN_AMOUNTLOCAL,")
        sbQuery.Append("b.tac_financialTrn_TranNo,b.TAC_FINANCIALTRN_TRANDATE  ")
        sbQuery.Append("from tac_financialTrn a, tac_financialTrn b ")
        sbQuery.Append("where a.tac_financialTrn_createUserId=b.tac_financialTrn_createUserId ")
        sbQuery.Append("and a.tac_financialTrn_PrimaryKey<>b.tac_financialTrn_PrimaryKey ")
        sbQuery.Append("and a.TAC_FINANCIALTRN_AmountLocal=b.TAC_FINANCIALTRN_AmountLocal ")
        sbQuery.Append("and a.tac_financialTrn_ownerType=5 and b.tac_financialTrn_ownerType=5 ")
        sbQuery.Append("and a.tac_financialTrn_isDelete=0 and b.tac_financialTrn_isDelete=0 ")
        sbQuery.Append("and a.TAC_FINANCIALTRN_OWNERCLASSID='IBPay' and b.TAC_FINANCIALTRN_OWNERCLASSID='IBPay' and a.TAC_FINANCIALTRN_TRANDATE=b.TAC_FINANCIALTRN_TRANDATE")

        Dim da As New SqlClient.SqlDataAdapter(sbQuery.ToString, CompanyAccount.CurrentCompany.BELMEVELConnectionString)
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function

End Class
