''' <summary>
''' The view of the "Controlled Order" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ControlledOrderView
    Inherits VoucherView

    Public Const Label As String = "Controlled Order"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
