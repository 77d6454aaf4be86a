Imports BELMEVEL

''' <summary>
''' The view of a voucher type: it makes new vouchers of its kind (019 IVoucherView). A voucher
''' keeps the view it was made from (Voucher.View). Each voucher type's view names its type
''' (Label) and gives its ID (VoucherType).
''' </summary>
<Serializable()> Public Class VoucherView
    Implements IVoucherView

    Public Overridable Function CreateVoucher() As IVoucher Implements IVoucherView.CreateVoucher
        Return New Voucher(Me)
    End Function

    ''' <summary>
    ''' The ID of the named voucher type in the open company's VoucherTypes (0 when there is
    ''' none).
    ''' </summary>
    Protected Shared Function VoucherTypeID(ByVal label As String) As Integer
        Dim parameters As New Dictionary(Of String, Object)
        parameters.Add("@Name", label)
        Dim value As Object = TPLUSPLUS.DB.ExecuteScalar("SELECT VoucherTypesID FROM VoucherTypes WHERE Name = @Name", parameters)
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CInt(value)
    End Function

End Class
