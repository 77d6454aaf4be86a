''' <summary>
''' The view of the "Excise Trader Invoice" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ExciseTraderInvoiceView
    Inherits VoucherView

    Public Const Label As String = "Excise Trader Invoice"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
