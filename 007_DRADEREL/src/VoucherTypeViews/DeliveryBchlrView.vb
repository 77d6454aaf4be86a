''' <summary>
''' The view of the "Delivery Bchlr" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeliveryBchlrView
    Inherits VoucherView

    Public Const Label As String = "Delivery Bchlr"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
