''' <summary>
''' The view of the "Payment" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class PaymentView
    Inherits VoucherView

    Public Const Label As String = "Payment"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
