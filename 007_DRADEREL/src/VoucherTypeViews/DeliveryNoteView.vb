''' <summary>
''' The view of the "Delivery Note" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeliveryNoteView
    Inherits VoucherView

    Public Const Label As String = "Delivery Note"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
