Namespace Global.BELMEVEL.BL
    ''' <summary>Voucher look-ups of the journal screens.</summary>
    Public NotInheritable Class DBTransactions

        ''' <summary>
        ''' Guess: the sales vouchers (of the type, or of any sales voucher type) on which the agent
        ''' earns commission: the agent's own and those no agent is set on (id, date, due date,
        ''' party, reference, amount due), oldest first.
        ''' </summary>
        Public Shared Function GetCommissionSalesVouchers(ByVal agentID As Integer, ByVal voucherTypeID As Integer) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL("SELECT v.VouchersID, v.VoucherDate, v.DueDate, v.PartyName AS PartyLedgerName, v.VoucherNumber, v.Amount FROM Vouchers v LEFT JOIN VoucherType t ON t.VoucherType_Id = v.VoucherTypesID WHERE (v.VoucherTypesID = @p0 OR t.TypeOfVoucher = @p2) AND (v.AgentID = @p1 OR v.AgentID IS NULL) ORDER BY v.VoucherDate", voucherTypeID, agentID, CInt(Global.BELMEVEL.Masters.General1.VouchTypeMaster.Sales))
        End Function
    End Class
End Namespace
