''' <summary>
''' The voucher type master as the cached tables know it (GlobalClass.GetCachedDataSet): its rows
''' are the voucher types (table VoucherType). Guess: used only as the key of that cache.
''' </summary>
Public NotInheritable Class VoucherType
    Public Const TableName As String = "VoucherType"
End Class
