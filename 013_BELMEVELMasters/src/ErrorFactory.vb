''' <summary>
''' Builds the errors the data objects report.
''' </summary>
Public NotInheritable Class ErrorFactory

    ''' <summary>
    ''' The error code for the entity with the given ID, for example "DALLoadFailed: Address
    ''' Detail 5: Database error unknown. Please retry."
    ''' </summary>
    Public Shared Function GetError(ByVal code As String, ByVal entity As String, ByVal id As Object, ByVal reason As String) As ErrorInfo
        Return New ErrorInfo With {.Code = code, .Description = code & ": " & entity & " " & CStr(id) & ": " & reason}
    End Function
End Class
