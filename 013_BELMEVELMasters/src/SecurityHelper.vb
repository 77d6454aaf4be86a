''' <summary>
''' Checks the user's rights on the screen in front (its window ID, IWindowID) against the open
''' company's security; a right the user lacks ends the work with a SecurityException. With no
''' company open, or a screen without a window ID, everything is allowed.
''' </summary>
Public NotInheritable Class SecurityHelper

    Public Shared Sub DemandPermission(ByVal permission As SecurityPermission)
        If Singleton.BELMEVELInstance Is Nothing OrElse Singleton.BELMEVELInstance.Company Is Nothing Then Return
        Dim screen As IWindowID = TryCast(WindowView.GetCurrentForm(), IWindowID)
        If screen Is Nothing Then Return
        Dim info As ISecurityInfo = Singleton.BELMEVELInstance.Company.GetSecurity(screen.GetWindowID())
        If info Is Nothing Then Return
        Dim allowed As Boolean
        Select Case permission
            Case SecurityPermission.AlterMasterAccess : allowed = info.AllowAlter
            Case SecurityPermission.DeleteMasterAccess : allowed = info.AllowDelete
            Case Else : allowed = info.AllowDisplay
        End Select
        If Not allowed Then Throw New System.Security.SecurityException("Access denied: " & permission.ToString())
    End Sub
End Class
