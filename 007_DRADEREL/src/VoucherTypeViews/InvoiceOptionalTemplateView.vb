''' <summary>
''' The view of the "Invoice Optional Template" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class InvoiceOptionalTemplateView
    Inherits VoucherView

    Public Const Label As String = "Invoice Optional Template"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
