''' <summary>
''' The view of the "Network Group" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class NetworkGroupView
    Inherits VoucherView

    Public Const Label As String = "Network Group"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
