''' <summary>
''' The view of the "Receipt Bchlr" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptBchlrView
    Inherits VoucherView

    Public Const Label As String = "Receipt Bchlr"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
