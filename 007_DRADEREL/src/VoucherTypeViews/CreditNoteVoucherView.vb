''' <summary>
''' The view of the "Credit Note" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class CreditNoteVoucherView
    Inherits VoucherView

    Public Const Label As String = "Credit Note"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
