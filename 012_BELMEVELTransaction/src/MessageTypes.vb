Namespace Global.UtilityLibrary
    ''' <summary>The kind of message a screen shows (its icon and buttons; Question asks Yes/No).</summary>
    Public Enum MessageTypes
        Information
        Warning
        [Error]
        Question
    End Enum
End Namespace
