''' <summary>
''' The view of the "Party Journal" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class PartyJournalView
    Inherits VoucherView

    Public Const Label As String = "Party Journal"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
