''' <summary>
''' The view of the "Receipt Inventory" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ReceiptInventoryView
    Inherits VoucherView

    Public Const Label As String = "Receipt Inventory"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
