''' <summary>
''' The view of the "Excise Manufacturing" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ExciseManufacturingView
    Inherits VoucherView

    Public Const Label As String = "Excise Manufacturing"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
