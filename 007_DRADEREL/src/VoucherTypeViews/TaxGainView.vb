''' <summary>
''' The view of the "Tax Gain" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class TaxGainView
    Inherits VoucherView

    Public Const Label As String = "Tax Gain"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
