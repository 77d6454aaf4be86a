''' <summary>
''' The view of the "Receipt Primary Pack" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptPrimaryPackView
    Inherits VoucherView

    Public Const Label As String = "Receipt Primary Pack"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
