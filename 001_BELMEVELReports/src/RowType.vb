''' <summary>
''' What a report grid row holds, kept in the Tag of its first cell: Detail rows drill down.
''' </summary>
Public Enum RowType
    Detail
End Enum
