Namespace Global.BELMEVEL.UI.Controls
    ''' <summary>The order of day, month and year a date box shows its date in.</summary>
    Public Enum enumDateFormatType
        DD_MM_YYYY
    End Enum
End Namespace
