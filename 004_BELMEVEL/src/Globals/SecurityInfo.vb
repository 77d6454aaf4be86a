''' <summary>
''' What the user may do in one window (019 ISecurityInfo).
''' </summary>
Public Class SecurityInfo
    Implements ISecurityInfo

    Public Property AllowCreate() As Boolean Implements ISecurityInfo.AllowCreate
    Public Property AllowAlter() As Boolean Implements ISecurityInfo.AllowAlter
    Public Property AllowDelete() As Boolean Implements ISecurityInfo.AllowDelete
    Public Property AllowPrint() As Boolean Implements ISecurityInfo.AllowPrint
    Public Property AllowDisplay() As Boolean Implements ISecurityInfo.AllowDisplay
End Class
