''' <summary>Opens files on behalf of a window.</summary>
Public Class WinAPIProxy

    ''' <summary>The company file of the given name, for the window with the given handle.</summary>
    Public Function GetFile(ByVal fileName As Object, ByVal windowHandle As Integer) As Object
        Return New CompanyXNetFile(CStr(fileName))
    End Function

End Class
