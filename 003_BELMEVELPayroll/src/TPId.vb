''' <summary>
''' What a node of the master tree (and the "under" type combo) stands for, and the ID asked
''' of the business factory for a new entity. Guess: the values.
''' </summary>
Public Enum TPId
    IDnone = 0
    IDGroup = 1
    IDMember = 2
End Enum
