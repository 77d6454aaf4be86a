Namespace Global.VSMSG
    ''' <summary>
    ''' The icon a BELMEVELMessageBox shows.
    ''' </summary>
    Public Enum jkMessageBoxIcon
        None
        Information
        Question
        Warning
        [Error]
    End Enum
End Namespace
