''' <summary>
''' The view of the "Stylemaster" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class StylemasterView
    Inherits VoucherView

    Public Const Label As String = "Stylemaster"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
