''' <summary>
''' Access keys of the report dialogs: the prefix that underlines a caption's key letter, and
''' the captions whose key letter a report window uses.
''' </summary>
Public Module AccessKeys
    ''' <summary>Put before a caption's letter, makes it the access key (Alt+letter).</summary>
    Public Const ACC_KEY_PREFIX As String = "&"

    ''' <summary>The abbreviation the report window's access keys are kept under: its window ID.</summary>
    Public Function GetRepAbbreviation(ByVal windowID As String) As String
        Return windowID
    End Function

    ''' <summary>
    ''' The caption text whose first letter is the access key of the control keyed key in the
    ''' report abbr; every report keeps the default caption.
    ''' </summary>
    Public Function GetWindowAccKey(ByVal abbr As String, ByVal key As String, ByVal defaultText As String) As String
        Return defaultText
    End Function
End Module
