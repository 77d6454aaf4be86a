''' <summary>
''' The view of the "Other Voucher" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class OtherVoucherView
    Inherits VoucherView

    Public Const Label As String = "Other Voucher"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
