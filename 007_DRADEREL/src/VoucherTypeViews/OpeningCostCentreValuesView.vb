''' <summary>
''' The view of the "Opening Cost Centre Values" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class OpeningCostCentreValuesView
    Inherits VoucherView

    Public Const Label As String = "Opening Cost Centre Values"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
