''' <summary>
''' The voucher lines query the transaction history starts from: SelectQuery &amp; JoinQuery gives
''' each two-sided line (tblTwosidedData) with its voucher, ledger name and voucher type code;
''' the caller adds the WHERE.
''' </summary>
Public NotInheritable Class VouchersData
    Private Sub New()
    End Sub

    Public Const SelectQuery As String = "SELECT tblVouchers.VouchersID, tblVouchers.VoucherDate, tblVouchers.Amount AS VoucherAmount, tblVouchers.Narration, tblTwosidedData.LedgerID, tblTwosidedData.Amount, tblTwosidedData.DrCr, LEDGER.Name, VoucherTypes.VoucherTypesAbbr AS Abbr"
    Public Const JoinQuery As String = " FROM tblVouchers INNER JOIN tblTwosidedData ON tblTwosidedData.VouchersID = tblVouchers.VouchersID INNER JOIN LEDGER ON LEDGER.ID = tblTwosidedData.LedgerID INNER JOIN VoucherTypes ON VoucherTypes.VoucherTypesID = tblVouchers.VoucherTypesID"
End Class
