''' <summary>Conversions of editor values.</summary>
Public Module Utils
    ''' <summary>The value as an integer: 0 for Nothing, DBNull or text that is no number.</summary>
    Public Function iMyReal(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) OrElse Not IsNumeric(value) Then Return 0
        Return CInt(value)
    End Function
End Module
