''' <summary>Pages of the client's user interface.</summary>
Public Enum PageNames
    DataView
End Enum
