''' <summary>
''' The view of the "Delivery Secondary Pack" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeliverySecondaryPackView
    Inherits VoucherView

    Public Const Label As String = "Delivery Secondary Pack"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
