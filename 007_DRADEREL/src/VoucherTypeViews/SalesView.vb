''' <summary>
''' The view of the "Sales" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class SalesView
    Inherits VoucherView

    Public Const Label As String = "Sales"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
