''' <summary>
''' The view of the "Debit Note" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DebitNoteVoucherView
    Inherits VoucherView

    Public Const Label As String = "Debit Note"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
