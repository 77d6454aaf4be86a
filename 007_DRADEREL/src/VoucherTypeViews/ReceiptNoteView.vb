''' <summary>
''' The view of the "Receipt Note" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptNoteView
    Inherits VoucherView

    Public Const Label As String = "Receipt Note"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
