''' <summary>
''' The view of the "Contra" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ContraV
    Inherits VoucherView

    Public Const Label As String = "Contra"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
