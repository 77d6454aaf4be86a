Namespace Global.LordaDex.Payroll
    ''' <summary>
    ''' The employee list the attendance screens work with: the payroll employee view.
    ''' </summary>
    Public Class clsEmployeeControl
        Inherits BELMEVEL.Payroll.EmployeeView
    End Class
End Namespace
