''' <summary>
''' Character helpers of the report dialogs (Utilities.Chr(Keys.Tab) is the Tab separator of
''' saved grid options).
''' </summary>
Public NotInheritable Class Utilities
    ''' <summary>The character of the code (a key code of a character key), as a string.</summary>
    Public Shared Function Chr(ByVal code As Integer) As String
        Return ChrW(code).ToString()
    End Function
End Class
