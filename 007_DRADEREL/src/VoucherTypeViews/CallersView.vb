''' <summary>
''' The view of the "Callers" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class CallersView
    Inherits VoucherView

    Public Const Label As String = "Callers"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
