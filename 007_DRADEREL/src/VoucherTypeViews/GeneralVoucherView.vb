''' <summary>
''' The view of the "General Voucher" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class GeneralVoucherView
    Inherits VoucherView

    Public Const Label As String = "General Voucher"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
