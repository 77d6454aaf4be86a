' Holds one SmartListView's display settings: visibility, width, format, alignment, custom order
' and whether the column can be grouped.
Imports UtilityLibrary


Friend Class ReportColumn

    Friend _Visible As Boolean
    Friend _DisplayWidth As Integer
    Friend _DisplayFormat As String
    Friend _Alignment As String
    Friend _CustomIngredientOrder As Integer
    Friend _Groupable As Boolean

    ''' <summary>
    ''' Each value is read once here, and sv must not be Nothing.
    ''' </summary>
    Public Sub New(ByVal sv As SmartListView)
        _Visible = sv.Visible
        _DisplayWidth = sv.DisplayWidth
        _Alignment = sv.Alignment
        _CustomIngredientOrder = sv.CustomIngredientOrder
        _Groupable = sv.Groupable
        _DisplayFormat = sv.DisplayFormat
    End Sub

End Class
