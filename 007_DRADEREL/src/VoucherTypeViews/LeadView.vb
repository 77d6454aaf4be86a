''' <summary>
''' The view of the "Lead" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class LeadView
    Inherits VoucherView

    Public Const Label As String = "Lead"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
