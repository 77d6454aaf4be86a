''' <summary>How far the logged-in user's role authorises the main window's menus and hot keys.</summary>
Public Enum UserRoleAuthStatus
    NotAuthorized = 0
    AllAuthorized = 1
End Enum
