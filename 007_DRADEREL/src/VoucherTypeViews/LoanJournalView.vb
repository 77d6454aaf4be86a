''' <summary>
''' The view of the "Loan Journal" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class LoanJournalView
    Inherits VoucherView

    Public Const Label As String = "Loan Journal"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
