''' <summary>
''' The session helpers the reports call as Utility.X: the user logged in and the information
''' message box.
''' </summary>
Public NotInheritable Class Utility
    Private Sub New()
    End Sub

    ''' <summary>The name of the user logged in.</summary>
    Public Shared ReadOnly Property G_CUR_USER() As String
        Get
            Return gUser.FullName
        End Get
    End Property

    ''' <summary>Shows an information message with an OK button.</summary>
    Public Shared Sub ShowInfoMessageDialog(ByVal message As String, ByVal caption As String)
        MessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
