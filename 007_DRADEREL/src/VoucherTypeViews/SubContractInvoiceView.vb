''' <summary>
''' The view of the "Sub Contract Invoice" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class SubContractInvoiceView
    Inherits VoucherView

    Public Const Label As String = "Sub Contract Invoice"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
