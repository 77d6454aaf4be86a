''' <summary>
''' Choices for IDisplayOptions.AppearanceOfNames; the members take the default values 0, 1 and 2 in
''' declaration order.
''' </summary>
Public Enum eAppearanceOfNames
    [Alias]
    Reserved
    Name
End Enum
