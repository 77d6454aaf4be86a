''' <summary>
''' What a master screen is doing with a record: creating, altering or deleting it.
''' </summary>
Public Enum eSaveModeType
    Create = 1
    Alter = 2
    Delete = 3
    eCreate = Create
End Enum
