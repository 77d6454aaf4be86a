''' <summary>
''' Shows a report's messages to the user.
''' </summary>
Public NotInheritable Class MessageRender
    Public Shared Sub ShowMessage(ByVal message As String)
        MessageBox.Show(message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
