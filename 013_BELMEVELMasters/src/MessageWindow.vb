''' <summary>Shows the program's numbered messages (174: access denied).</summary>
Public NotInheritable Class MessageWindow
    Public Shared Function ShowDialog(ByVal messageID As Integer) As DialogResult
        Dim text As String
        ' Only 174 has its own text. Any other ID shows as "Message" and the number, so 12 shows
        ' "Message 12".
        Select Case messageID
            Case 174 : text = "You do not have the rights to open this window."
            Case Else : text = "Message " & messageID
        End Select
        Return MessageBox.Show(text, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Function
End Class
