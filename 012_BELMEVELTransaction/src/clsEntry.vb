''' <summary>Voucher detail writes of the POS screen.</summary>
Public Module clsEntry
    ''' <summary>Deletes the saved detail line (allocation) of the voucher.</summary>
    Public Sub DeleteVoucherDetail(ByVal mGuid As String, ByVal mgrType As eMgrTypeId, ByVal vouchersID As Integer, ByVal lineID As Integer)
        Call New Global.BELMEVEL.DBMisc().ExecSQLQuery("DELETE FROM AccountingAllocations WHERE VouchersID = @p0 AND ID = @p1", vouchersID, lineID)
    End Sub
End Module
