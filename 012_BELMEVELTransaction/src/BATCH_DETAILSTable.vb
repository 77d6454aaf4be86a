''' <summary>
''' The vouchers that use a batch of an item: rows of BatchAllocations (Company.sql) joined to
''' table BatchMaster (BatchID, StockItemID, BatchName), which Company.sql lacks.
''' </summary>
Public Class BATCH_DETAILSTable
    Implements IDisposable
    Public ReadOnly COL_BATCHID As String = "BatchID"

    Public Function GetVoucherRelatedData(ByVal batchID As Integer, ByVal stockItemID As Integer) As DataTable
        Return New DBMisc().GetDataTableSQL("SELECT m.BatchID, b.VouchersID, b.Quantity FROM BatchMaster m INNER JOIN BatchAllocations b ON b.BatchName = m.BatchName WHERE m.BatchID = @p0 AND m.StockItemID = @p1", batchID, stockItemID)
    End Function

    ''' <summary>Nothing is held open.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
