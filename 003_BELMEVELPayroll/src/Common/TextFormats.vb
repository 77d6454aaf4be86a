Namespace Global.BELMEVEL.Common
    ''' <summary>How a grid cell shows its value.</summary>
    Public Enum TextFormats
        Numeric
    End Enum
End Namespace
