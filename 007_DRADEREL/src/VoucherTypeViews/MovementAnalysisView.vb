''' <summary>
''' The view of the "Movement Analysis" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class MovementAnalysisView
    Inherits VoucherView

    Public Const Label As String = "Movement Analysis"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
