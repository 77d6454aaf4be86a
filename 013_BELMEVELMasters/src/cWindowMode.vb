''' <summary>
''' What a master window holds, kept in its Tag: a new entry or an existing one.
''' </summary>
Public Enum cWindowMode
    wmWindowNew
End Enum
