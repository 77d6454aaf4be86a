''' <summary>The settings strings StringLiteralEditor keeps.</summary>
Public Enum StringElements
    Language = 0
End Enum
