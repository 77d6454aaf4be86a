''' <summary>
''' String helpers for cell values read from data rows.
''' </summary>
Public Module StringEx

    ''' <summary>The value as text: "" for Nothing or a database null.</summary>
    Public Function SafeString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

End Module
