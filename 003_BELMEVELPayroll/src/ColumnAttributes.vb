''' <summary>The pick list of a grid lookup column: its caption, width (per cent), the column it fills, order and the view it lists.</summary>
Public Class ColumnAttributes
    Public Property CaptionText As String
    Public Property WidthPercentage As Integer
    Public Property ColToBeFilled As Integer
    Public Property SortOrder As String
    Public Property FillDataFromView As Object
End Class
