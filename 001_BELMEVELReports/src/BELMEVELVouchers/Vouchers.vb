' Holds a voucher header read from tblVouchers by its ID; the parameterless constructor leaves
' every field at its default.
Namespace BELMEVELVouchers
    ''' <summary>A voucher's header as the transaction history reads it (tblVouchers).</summary>
    <Serializable()> Public Class Vouchers
        Public Property VouchersID As Integer
        Public Property RefNo As String
        Public Property RefType As Integer
        Public Property LedgerID As Integer
        Public Property VoucherDate As Date

        Public Sub New()
        End Sub

        Public Sub New(ByVal vouchersID As Integer)
            Me.VouchersID = vouchersID
            Dim dt As DataTable = New DBMisc().GetDataTableSQL("SELECT RefNo, RefType, LedgerID, VoucherDate FROM tblVouchers WHERE VouchersID = @p0", vouchersID)
            ' With no matching row, only VouchersID is set and the other fields keep their
            ' defaults.
            If dt.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = dt.Rows(0)
            ' Each column is read through a helper instead of a direct cast.
            RefNo = CheckNullString(r("RefNo"))
            RefType = GetDBInt(r("RefType"))
            LedgerID = GetDBInt(r("LedgerID"))
            VoucherDate = GetDBDate(r("VoucherDate"))
        End Sub
    End Class
End Namespace
