Namespace Global.VSMSG
    ''' <summary>The icon a BELMEVELMessageBox shows.</summary>
    Public Enum jkMessageBoxIcon
        None = 0
        Question = 32
        Warning = 48
        Information = 64
    End Enum
End Namespace
