''' <summary>
''' How a column filter of a report compares a cell with the filter's values.
''' </summary>
Public Enum FilterCondition
    ''' <summary>The cell equals one of the values (a comma-separated list).</summary>
    IsEqualTo
End Enum
