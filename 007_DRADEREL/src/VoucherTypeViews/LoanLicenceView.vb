''' <summary>
''' The view of the "Loan Licence" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class LoanLicenceView
    Inherits VoucherView

    Public Const Label As String = "Loan Licence"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
