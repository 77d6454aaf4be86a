''' <summary>
''' The view of the "Cash Flow Class" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class CashFlowClassView
    Inherits VoucherView

    Public Const Label As String = "Cash Flow Class"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
