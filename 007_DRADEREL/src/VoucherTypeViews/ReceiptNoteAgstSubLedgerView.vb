''' <summary>
''' The view of the "Receipt Note Agst Sub Ledger" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptNoteAgstSubLedgerView
    Inherits VoucherView

    Public Const Label As String = "Receipt Note Agst Sub Ledger"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
