''' <summary>
''' Exposes one read-write flag, QuitUnConditionally, for any implementer.
''' </summary>
Public Interface IQuit
    Property QuitUnConditionally() As Boolean
End Interface
