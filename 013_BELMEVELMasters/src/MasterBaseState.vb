Namespace Global.BELMEVEL
    ''' <summary>
    ''' The state a master screen opens in (set by its designer).
    ''' </summary>
    Public Enum MasterBaseState
        Normal
    End Enum
End Namespace
