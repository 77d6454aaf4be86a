''' <summary>
''' Texts of the stock ageing dialog's messages, by message number.
''' </summary>
Public NotInheritable Class ELDEVIAResources
    Public Shared Function getMessage(ByVal messageID As Integer) As String
        Select Case messageID
            Case 460004 : Return "The 'From' day should be smaller than the 'To' day."
            Case 460030 : Return "The ageing period should be in positive days."
            Case Else : Return String.Empty
        End Select
    End Function
End Class
