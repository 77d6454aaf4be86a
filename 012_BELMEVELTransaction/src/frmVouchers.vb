''' <summary>
''' The voucher screen opened on a row of a voucher list (drill-down). Guess: the row carries the
''' voucher's id as VouchersID.
''' </summary>
Public Class frmVouchers
    Inherits frmVoucher

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(CInt(dr("VouchersID")), False, False)
    End Sub
End Class
