''' <summary>
''' The view of the "Template" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class TemplateView
    Inherits VoucherView

    Public Const Label As String = "Template"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
