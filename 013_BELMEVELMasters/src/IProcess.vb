''' <summary>
''' Carries out an import request (a REQUESTDATA element with its STATICVARIABLES and the
''' records to bring in).
''' </summary>
Public Interface IProcess
    Sub Process(ByVal request As XElement)
End Interface
