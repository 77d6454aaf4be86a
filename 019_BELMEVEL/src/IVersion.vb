' A read-only four-part version: major, minor, build, revision.
Imports S = BELMEVEL.AppSettings

Public Interface IVersion
    ReadOnly Property Major() As Integer
    ReadOnly Property Minor() As Integer
    ReadOnly Property Build() As Integer
    ReadOnly Property Revision() As Integer
End Interface
