''' <summary>
''' The view of the "Payment Invoice" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class PaymentInvoiceView
    Inherits VoucherView

    Public Const Label As String = "Payment Invoice"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
