Namespace Global.BELMEVEL.Enumerations
    ''' <summary>Whether a screen's key fields take input.</summary>
    Public Enum Enabled_Disabled
        Enabled
        Disabled
    End Enum
End Namespace
