''' <summary>
''' Text of the confirmations and error messages the sequence screen shows; GetMessage appends
''' the detail it is given on a new line.
''' </summary>
Public NotInheritable Class BELMEVELMessageRepository
    Public Enum BELMEVELMessages
        CancelDataMessage
        DeleteDataMessage
        UnexpectedErrorOccured
    End Enum

    Public Shared Function GetMessage(ByVal id As BELMEVELMessages, Optional ByVal detail As String = "") As String
        Dim text As String
        Select Case id
            Case BELMEVELMessages.CancelDataMessage : text = "Do you want to cancel the changes?"
            Case BELMEVELMessages.DeleteDataMessage : text = "Do you want to delete this record?"
            Case Else : text = "An unexpected error occurred."
        End Select
        If detail <> "" Then text &= vbCrLf & detail
        Return text
    End Function
End Class
