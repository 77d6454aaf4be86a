''' <summary>
''' The view of the "Sub Order Invoice" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class SubOrderInvoiceView
    Inherits VoucherView

    Public Const Label As String = "Sub Order Invoice"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
