''' <summary>
''' Texts of the messages the voucher screens show (delete confirmation, done, duplicate).
''' </summary>
Public Module Msg
    Public ReadOnly DeleteConfirmation As String = "Do you want to delete this entry?"
    Public ReadOnly Deleted As String = "The entry has been deleted."

    ''' <summary>The message that a value of the named field exists already.</summary>
    Public Function AlreadyExist(ByVal fieldName As String) As String
        Return fieldName & " already exists."
    End Function
End Module
