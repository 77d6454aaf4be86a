''' <summary>
''' A voucher a report drills into, found by the moment it was entered (its DataDateTime): its id
''' and voucher type, handed to the voucher window. Guess: tblVoucher keeps the entry moment in
''' dtDataDateTime and the voucher type in iVoucherTypeID.
''' </summary>
Public Class TransactionData
    Public Property VoucherID As Integer
    Public Property VchTypeID As Integer

    ''' <summary>The voucher entered at dataDateTime; Nothing when there is none.</summary>
    Public Shared Function EditVoucher(ByVal dataDateTime As DateTime) As TransactionData
        Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT iVoucherID, iVoucherTypeID FROM tblVoucher WHERE dtDataDateTime = @p0", dataDateTime)
        If dt.Rows.Count = 0 Then Return Nothing
        Return New TransactionData With {.VoucherID = CInt(CheckNullDecimal(dt.Rows(0)("iVoucherID"))), .VchTypeID = CInt(CheckNullDecimal(dt.Rows(0)("iVoucherTypeID")))}
    End Function
End Class
