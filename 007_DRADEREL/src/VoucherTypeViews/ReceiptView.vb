''' <summary>
''' The view of the "Receipt" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptView
    Inherits VoucherView

    Public Const Label As String = "Receipt"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
