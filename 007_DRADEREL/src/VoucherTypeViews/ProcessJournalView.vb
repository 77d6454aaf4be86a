''' <summary>
''' The view of the "Process Journal" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ProcessJournalView
    Inherits VoucherView

    Public Const Label As String = "Process Journal"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
