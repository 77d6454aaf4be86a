''' <summary>
''' The view of the "Own Invoice" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class OwnInvoiceView
    Inherits VoucherView

    Public Const Label As String = "Own Invoice"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
