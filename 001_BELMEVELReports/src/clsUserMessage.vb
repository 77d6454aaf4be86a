''' <summary>
''' Texts of the report dialogs' captions and validation messages, by message number.
''' </summary>
Public NotInheritable Class clsUserMessage
    ''' <summary>
    ''' Maps a message number to fixed English text. 3111, 3112, 4243 and 4244 are validation
    ''' messages, and 41103 to 41112 are dialog captions and labels.
    ''' </summary>
    Public Shared Function GetUserMessage(ByVal messageID As Integer) As String
        Select Case messageID
            Case 3111 : Return "A value must be entered."
            Case 3112 : Return "The value is out of range."
            Case 4243 : Return "The 'To' value cannot be less than the 'From' value."
            Case 4244 : Return "The value cannot be negative."
            Case 41103 : Return "From"
            Case 41104 : Return "To"
            Case 41105 : Return "Name"
            Case 41106 : Return "Above"
            Case 41107 : Return "Due Date"
            Case 41108 : Return "Range 1"
            Case 41109 : Return "Range 2"
            Case 41110 : Return "Range 3"
            Case 41111 : Return "Range 4"
            Case 41112 : Return "Range 5"
            ' An unknown number returns String.Empty rather than Nothing, so the result can be
            ' concatenated or compared directly.
            Case Else : Return String.Empty
        End Select
    End Function
End Class
