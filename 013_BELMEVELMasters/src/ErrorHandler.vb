''' <summary>
''' Turns a message of the master screens into the text shown to the user.
''' </summary>
Public NotInheritable Class ErrorHandler
    Private Sub New()
    End Sub

    ''' <summary>The message without control characters and surrounding blanks.</summary>
    Public Shared Function CleanString(ByVal message As String) As String
        If message Is Nothing Then Return ""
        Return New String(message.Where(Function(c) Not Char.IsControl(c)).ToArray()).Trim()
    End Function
End Class
