''' <summary>
''' The view of the "Budget" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class BudgetView
    Inherits VoucherView

    Public Const Label As String = "Budget"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
