''' <summary>
''' How a RecordFilter compares a field with its CompareValue.
''' </summary>
Public Enum FilterOperator
    Equal
    NotEqual
    LessThan
    LessThanOrEqual
    GreaterThan
    GreaterThanOrEqual
End Enum
