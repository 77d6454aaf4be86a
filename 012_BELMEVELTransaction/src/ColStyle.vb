''' <summary>
''' Holds fill, stroke and font style settings as strings, except fontSize, a Single whose unit
''' IsFontSizeInPts marks.
''' </summary>
Structure ColStyle
    Friend fill As String
    Friend stroke As String
    Friend strokeWidth As String
    Friend fontFamily As String
    Friend fontStyle As String
    Friend fontWeight As String
    Friend textDecoration As String
    Friend textAnchor As String
    Friend dominantBaseline As String
    Friend fontSize As Single
    Friend IsFontSizeInPts As Boolean
End Structure
