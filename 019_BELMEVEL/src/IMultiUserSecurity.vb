''' <summary>
''' Returns the MultiUserSecurity value for the implementing object.
''' </summary>
Public Interface IMultiUserSecurity
    Function GetMultiUserSecurityID() As MultiUserSecurity

End Interface
