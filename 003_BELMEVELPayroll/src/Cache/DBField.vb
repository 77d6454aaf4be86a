Namespace Cache.DMLCache
    ''' <summary>Columns holding pictures.</summary>
    Public Enum DBField
        EmployeePhoto
    End Enum
End Namespace
