''' <summary>How a condition compares (Equal) or how two conditions join (And_Op, OR_Op).</summary>
Public Enum SQLOperator
    Equal
    And_Op
    OR_Op
End Enum
