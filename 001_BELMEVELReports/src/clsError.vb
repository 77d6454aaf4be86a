''' <summary>
''' Shows an error the reports caught to the user.
''' </summary>
Public NotInheritable Class clsError
    Private Sub New()
    End Sub

    Public Shared Sub ShowErr(ByVal ex As Exception)
        MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class
