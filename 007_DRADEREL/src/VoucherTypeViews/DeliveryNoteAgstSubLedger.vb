''' <summary>
''' The view of the "Delivery Note Agst Sub Ledger" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class DeliveryNoteAgstSubLedger
    Inherits VoucherView

    Public Const Label As String = "Delivery Note Agst Sub Ledger"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
