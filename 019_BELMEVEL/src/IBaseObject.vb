''' <summary>
''' Minimal contract for objects that load themselves from an XML string and render themselves back
''' to a string.
''' </summary>
Public Interface IBaseObject
    Function LoadXML(ByVal xml As String) As Object
    Overloads Function ToString() As String
End Interface
