''' <summary>
''' The view of the "Agreement Management" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class AgreementManagementView
    Inherits VoucherView

    Public Const Label As String = "Agreement Management"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
