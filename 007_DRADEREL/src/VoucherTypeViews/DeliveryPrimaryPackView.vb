''' <summary>
''' The view of the "Delivery Primary Pack" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeliveryPrimaryPackView
    Inherits VoucherView

    Public Const Label As String = "Delivery Primary Pack"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
