''' <summary>
''' One payroll detail of an employee: the class of payroll (pay grade) it is paid in.
''' </summary>
Public Class PayrollDetail
    Public Property ID As Integer
    Public Property EmployeeID As Integer
    Public Property ClassOfPayrollID As Integer
End Class
