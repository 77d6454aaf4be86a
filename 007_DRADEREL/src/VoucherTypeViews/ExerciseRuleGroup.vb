''' <summary>
''' The view of the "Exercise Rule Group" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class ExerciseRuleGroup
    Inherits VoucherView

    Public Const Label As String = "Exercise Rule Group"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
