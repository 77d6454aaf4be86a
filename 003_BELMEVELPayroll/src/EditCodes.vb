''' <summary>Whether the user may change a grid cell (the cell's EditCode).</summary>
Public Enum EditCodes
    Editable = 0
    [ReadOnly] = 1
End Enum
