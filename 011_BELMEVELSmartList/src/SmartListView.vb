''' <summary>
''' Display settings of one column of a saved smart-list view.
''' </summary>
Public Class SmartListView
    Public Property Visible As Boolean = True
    Public Property DisplayWidth As Integer
    Public Property Alignment As String
    Public Property CustomIngredientOrder As Integer
    Public Property Groupable As Boolean = True
    Public Property DisplayFormat As String
End Class
