''' <summary>
''' The memorized-entry screens' messages, looked up by code; a question (E09) gets Yes and No.
''' </summary>
Public Module LoadMsgBox
    Private ReadOnly MemorizeMessages As New Dictionary(Of String, String) From {
        {"S05", "The memorized entry could not be deleted."},
        {"S16", "Select a memorized entry."},
        {"S20", "Select the memorized entry to delete."},
        {"S31", "Select the memorized entry to edit."},
        {"S42", "Enter a name for the memorized entry."},
        {"S43", "Select how often to be reminded."},
        {"E09", "Delete the selected memorized entry?"}}

    Public Function GetMessage(ByVal code As String) As String
        Dim text As String = Nothing
        If Not MemorizeMessages.TryGetValue(code, text) Then text = code
        Return text
    End Function

    ''' <summary>Shows the message; a question (ending in "?") gets Yes and No buttons.</summary>
    Public Function ShowDialog(ByVal message As String) As DialogResult
        If message.EndsWith("?") Then Return MessageBox.Show(message, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        Return MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Function
End Module
