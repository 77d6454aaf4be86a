''' <summary>
''' Text helpers of the report dialogs.
''' </summary>
Public Module ReportStrings
    ''' <summary>The parts of text between separators, without the empty part after a trailing separator.</summary>
    Public Function SplitText(ByVal text As String, ByVal separator As String) As String()
        If String.IsNullOrEmpty(text) Then Return New String() {}
        If text.EndsWith(separator) Then text = text.Substring(0, text.Length - separator.Length)
        Return text.Split(New String() {separator}, StringSplitOptions.None)
    End Function
End Module
