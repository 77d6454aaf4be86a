''' <summary>
''' Small conversions of saved option values.
''' </summary>
Public NotInheritable Class BaseUtilities
    ''' <summary>True for a saved switch that is on: True, a non-zero number, "Y", "Yes" or "On".</summary>
    Public Shared Function IsOn(ByVal value As Object) As Boolean
        If value Is Nothing OrElse IsDBNull(value) Then Return False
        If TypeOf value Is Boolean Then Return CBool(value)
        Dim text As String = CStr(value).Trim()
        If IsNumeric(text) Then Return CDbl(text) <> 0
        Select Case text.ToUpperInvariant()
            Case "TRUE", "Y", "YES", "ON" : Return True
            Case Else : Return False
        End Select
    End Function
End Class
