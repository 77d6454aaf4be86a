''' <summary>
''' The view of the "Attendance Load Manager" voucher type (VoucherType: its ID in VoucherTypes).
''' </summary>
<Serializable()> Public Class AttendanceLoadManagerView
    Inherits VoucherView

    Public Const Label As String = "Attendance Load Manager"

    Public Shared ReadOnly Property VoucherType() As Integer
        Get
            Return VoucherTypeID(Label)
        End Get
    End Property

End Class
