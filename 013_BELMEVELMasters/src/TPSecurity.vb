''' <summary>
''' Menu security of the utility screens: an entry is visible when the user's security level lets
''' its window be displayed; with no company open everything is visible.
''' </summary>
Public Module TPSecurity
    Public Function IsMenuVisible(ByVal menu As SubMenu) As Boolean
        If Singleton.BELMEVELInstance Is Nothing OrElse Singleton.BELMEVELInstance.Company Is Nothing Then Return True
        Dim info As ISecurityInfo = Singleton.BELMEVELInstance.Company.GetSecurity(If(menu = SubMenu.Import, WID.Others.Import, WID.Others.Export))
        Return info Is Nothing OrElse info.AllowDisplay
    End Function
End Module
