''' <summary>What a column of a data entry grid holds: data typed in, or a date picked.</summary>
Public Enum GridColumnType
    Data
    EpDateTime
End Enum
