''' <summary>
''' The view of the "Payroll" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class PayrollView
    Inherits VoucherView

    Public Const Label As String = "Payroll"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
