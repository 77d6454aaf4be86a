''' <summary>
''' The view of the "Invoice Tax" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class InvoiceTaxView
    Inherits VoucherView

    Public Const Label As String = "Invoice Tax"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
