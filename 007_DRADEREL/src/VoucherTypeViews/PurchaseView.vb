''' <summary>
''' The view of the "Purchase" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class PurchaseView
    Inherits VoucherView

    Public Const Label As String = "Purchase"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
