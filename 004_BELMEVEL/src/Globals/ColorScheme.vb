''' <summary>
''' The background theme of the forms; None paints no background.
''' </summary>
Public Enum ColorScheme
    None
    Blue
    Silver
    Olive
End Enum
