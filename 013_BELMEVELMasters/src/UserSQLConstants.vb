Namespace Global.BELMEVEL

    ''' <summary>Column captions the master queries give their results.</summary>
    Public Module UserSQLConstants
        Public Const NAME As String = "Name"
    End Module

End Namespace
