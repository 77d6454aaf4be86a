''' <summary>
''' Checks the masters' screens make before they work.
''' </summary>
Public NotInheritable Class Utilfuncs

    ''' <summary>
    ''' True when the licence does not validate: the screen then stays frozen.
    ''' </summary>
    Public Shared Function CheckLicenceStatusAndFreeze() As Boolean
        Return Not License.ValidateLicense()
    End Function
End Class
