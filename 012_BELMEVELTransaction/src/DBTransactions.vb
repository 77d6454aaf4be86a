Namespace Global.BELMEVEL.BL
    ''' <summary>Voucher look-ups of the journal screens.</summary>
    Public NotInheritable Class DBTransactions

        ''' <summary>
        ''' Guess: the sales vouchers of the type on which the agent earns commission (id, date,
        ''' due date, party, reference, amount due), oldest first.
        ''' </summary>
        Public Shared Function GetCommissionSalesVouchers(ByVal agentID As Integer, ByVal voucherTypeID As Integer) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT VouchersID, VoucherDate, DueDate, PartyName AS PartyLedgerName, VoucherNumber, Amount FROM Vouchers WHERE VoucherTypesID = @p0 AND AgentID = @p1 ORDER BY VoucherDate", voucherTypeID, agentID)
        End Function
    End Class
End Namespace
