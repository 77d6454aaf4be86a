''' <summary>
''' The view of the "Journal" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class JournalView
    Inherits VoucherView

    Public Const Label As String = "Journal"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
