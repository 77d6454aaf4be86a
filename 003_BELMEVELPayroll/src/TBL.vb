''' <summary>
''' The payroll tables the inline SQL names through TBL (TBL.Employee.GetTableName).
''' </summary>
Public Module TBL
    ''' <summary>The employee master table.</summary>
    Public ReadOnly Employee As New PayrollTable("EmployeeMaster")
End Module
