''' <summary>
''' Five independent permission flags: create, alter, delete, print and display.
''' </summary>
Public Interface ISecurityInfo
    Property AllowCreate() As Boolean
    Property AllowAlter() As Boolean
    Property AllowDelete() As Boolean
    Property AllowPrint() As Boolean
    Property AllowDisplay() As Boolean
End Interface
