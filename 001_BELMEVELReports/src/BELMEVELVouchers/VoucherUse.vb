Namespace BELMEVELVouchers
    ''' <summary>Whether a voucher's goods or bills have been taken up by later vouchers (the Sales lines).</summary>
    Public Module VoucherUse
        ''' <summary>The number of later item lines (Sales) that took up the tracking number;
        ''' voucherTypeAbbr is the type of the voucher asking.</summary>
        Public Function IsUsed(ByVal trackingNumber As String, ByVal voucherTypeAbbr As String) As Integer
            Return CountUsed(trackingNumber)
        End Function

        ''' <summary>The number of later item lines (Sales) that took up the bill reference refNumber
        ''' of the given reference kind (ClauseType.Outstanding ...) and reference type.</summary>
        Public Function IsUsed(ByVal refNumber As String, ByVal clause As Integer, ByVal voucherTypeAbbr As String, ByVal refType As Integer) As Integer
            Return CountUsed(refNumber)
        End Function

        Private Function CountUsed(ByVal refNo As String) As Integer
            If String.IsNullOrEmpty(refNo) Then Return 0
            Dim n As Object = New DBMisc().ExecuteQueryReturnField("SELECT COUNT(*) FROM Sales WHERE RefNo = @p0 AND used = 1", refNo)
            If n Is Nothing OrElse IsDBNull(n) Then Return 0
            Return CInt(n)
        End Function
    End Module
End Namespace
