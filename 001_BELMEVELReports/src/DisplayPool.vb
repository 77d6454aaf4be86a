''' <summary>
''' Objects (tables, lists) kept under a key so the report windows can share them without reading
''' them again.
''' </summary>
Public Class DisplayPool
    Public Shared ReadOnly Objects As New Dictionary(Of String, Object)

    ''' <summary>The object kept under key, or Nothing.</summary>
    Public Shared Function GetObject(ByVal key As String) As Object
        Dim value As Object = Nothing
        Objects.TryGetValue(key, value)
        Return value
    End Function
End Class
