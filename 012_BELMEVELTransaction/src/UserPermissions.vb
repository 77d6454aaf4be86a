''' <summary>Guess: the current user's permissions on screen settings (all allowed until users are set up).</summary>
Public Module UserPermissions
    ''' <summary>Changing the POS grid's personal settings (deleting rows for returns).</summary>
    Public PERSONALSETTINGSGRIDPOS As eUserAccessMode = eUserAccessMode.ACTION_ALLOW
End Module
