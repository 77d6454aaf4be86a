''' <summary>
''' Contract for creating a named security session of a given kind.
''' </summary>
Public Interface IEstablishSecuritySession

    Sub CreateSecuritySession(ByVal name As String, ByVal securitySessionType As SecuritySessionType)

End Interface
