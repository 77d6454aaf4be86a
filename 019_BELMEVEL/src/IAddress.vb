''' <summary>
''' Wraps a single address as one string value.
''' </summary>
Public Interface IAddress

    Property Value() As String

End Interface
