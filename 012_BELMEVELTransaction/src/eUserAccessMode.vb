''' <summary>What a user may do with a screen setting or action.</summary>
Public Enum eUserAccessMode
    ACTION_DENY
    ACTION_ALLOW
End Enum
