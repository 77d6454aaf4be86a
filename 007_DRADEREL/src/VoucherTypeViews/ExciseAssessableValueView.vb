''' <summary>
''' The view of the "Excise Assessable Value" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ExciseAssessableValueView
    Inherits VoucherView

    Public Const Label As String = "Excise Assessable Value"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
