''' <summary>
''' The view of the "Payables" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class Payables
    Inherits VoucherView

    Public Const Label As String = "Payables"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
