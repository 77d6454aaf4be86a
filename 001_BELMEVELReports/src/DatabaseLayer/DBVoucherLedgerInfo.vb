Namespace Global.BELMEVEL.DatabaseLayer
    ''' <summary>
    ''' Counts of a ledger's voucher entries (AccountingAllocations), split by whether the entry
    ''' carries bill allocations (BillAllocations of the same voucher and ledger).
    ''' </summary>
    Public NotInheritable Class DBVoucherLedgerInfo
        Private Sub New()
        End Sub

        ''' <summary>The number of the ledger's entries that have bill allocations, as text.</summary>
        Public Shared Function GetBillAllocDepreciationLedgerCount(ByVal ledgerID As Integer) As String
            Return CStr(New DBMisc().ExecuteQueryReturnField("SELECT COUNT(*) FROM AccountingAllocations a WHERE a.LedgerID = @p0 AND EXISTS (SELECT 1 FROM BillAllocations b WHERE b.VouchersID = a.VouchersID AND b.LedgerID = a.LedgerID)", ledgerID))
        End Function

        ''' <summary>The number of the ledger's entries without bill allocations, as text.</summary>
        Public Shared Function GetNonBillAllocDepreciationLedgerCount(ByVal ledgerID As Integer) As String
            Return CStr(New DBMisc().ExecuteQueryReturnField("SELECT COUNT(*) FROM AccountingAllocations a WHERE a.LedgerID = @p0 AND NOT EXISTS (SELECT 1 FROM BillAllocations b WHERE b.VouchersID = a.VouchersID AND b.LedgerID = a.LedgerID)", ledgerID))
        End Function
    End Class
End Namespace
