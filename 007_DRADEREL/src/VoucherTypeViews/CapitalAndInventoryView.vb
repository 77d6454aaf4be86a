''' <summary>
''' The view of the "Capital And Inventory" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class CapitalAndInventoryView
    Inherits VoucherView

    Public Const Label As String = "Capital And Inventory"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
