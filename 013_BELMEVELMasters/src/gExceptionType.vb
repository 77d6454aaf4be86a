''' <summary>The kinds of master an exception of the masters is about (e.g. a duplicate name).</summary>
Public Enum gExceptionType
    CostCentreClass
End Enum
