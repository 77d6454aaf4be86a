''' <summary>
''' What an entity last asked its view to do with its record (LastCommand).
''' </summary>
Public Enum CommandOperation As Integer
    Add = 0
    Update = 1
    DeleteByKey = 2
    ''' <summary>Delete through the view's delete event (a record the view itself loaded).</summary>
    RaiseDeleteEvent = 3
End Enum
