''' <summary>
''' The view of the "Standard Cost Card" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class StandardCostCardView
    Inherits VoucherView

    Public Const Label As String = "Standard Cost Card"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
