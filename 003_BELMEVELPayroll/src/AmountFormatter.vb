''' <summary>Shows the amounts of a grid column with two decimals.</summary>
Public Class AmountFormatter
    Public Function Format(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) OrElse CStr(value) = "" Then Return ""
        Return CDec(value).ToString("0.00")
    End Function
End Class
