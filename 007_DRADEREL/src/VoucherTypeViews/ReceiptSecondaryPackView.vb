''' <summary>
''' The view of the "Receipt Secondary Pack" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptSecondaryPackView
    Inherits VoucherView

    Public Const Label As String = "Receipt Secondary Pack"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
