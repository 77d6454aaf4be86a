''' <summary>
''' A single method for objects that can show a preview of themselves.
''' </summary>
Public Interface IPreview
    Sub Preview()
End Interface
