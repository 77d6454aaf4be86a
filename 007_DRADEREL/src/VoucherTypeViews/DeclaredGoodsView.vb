''' <summary>
''' The view of the "Declared Goods" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeclaredGoodsView
    Inherits VoucherView

    Public Const Label As String = "Declared Goods"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
