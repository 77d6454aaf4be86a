''' <summary>
''' The view of the "Delivery Inventory" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeliveryInventoryView
    Inherits VoucherView

    Public Const Label As String = "Delivery Inventory"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
