Namespace Cache.DMLCache
    ''' <summary>Data the employee master keeps with a row of its class grid.</summary>
    Public Enum EmployeeFields
        EmpClassDtlID
    End Enum
End Namespace
