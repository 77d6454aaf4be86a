''' <summary>
''' The view of the "Receivables" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class Receivables
    Inherits VoucherView

    Public Const Label As String = "Receivables"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
