Namespace Cache.DMLCache
    ''' <summary>Columns of an employee's class details (the class grid of the employee master).</summary>
    Public Enum EmployeeClassDetailsField
        ApplyFrom
    End Enum
End Namespace
