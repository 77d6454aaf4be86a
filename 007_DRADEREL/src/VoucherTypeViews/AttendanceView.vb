''' <summary>
''' The view of the "Attendance" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class AttendanceView
    Inherits VoucherView

    Public Const Label As String = "Attendance"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
