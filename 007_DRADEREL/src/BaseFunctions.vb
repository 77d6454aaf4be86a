''' <summary>
''' Shared entity definitions.
''' </summary>
Public Module BaseFunctions

    ''' <summary>
    ''' Whether an entity is saved as a new row (add) or over its existing row (alter).
    ''' </summary>
    Public Enum enumMode
        modeAdd
        modeAlter
    End Enum

End Module
