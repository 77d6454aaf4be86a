''' <summary>
''' An ID paired with a four-part version: major, minor, build, revision.
''' </summary>
Public Structure CompanyVersion
    Property ID() As Integer
    Property Major() As Integer
    Property Minor() As Integer
    Property Build() As Integer
    Property Revision() As Integer
End Structure
