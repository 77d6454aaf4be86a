Namespace Global.BELMEVEL.Enumerations
    ''' <summary>The access a screen asks for when it starts (Security.InitSecurity).</summary>
    Public Enum SecurityTypes
        ReadWrite
    End Enum
End Namespace
