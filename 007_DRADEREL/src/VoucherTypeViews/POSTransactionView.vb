''' <summary>
''' The view of the "POS Transaction" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class POSTransactionView
    Inherits VoucherView

    Public Const Label As String = "POS Transaction"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
