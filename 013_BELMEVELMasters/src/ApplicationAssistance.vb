''' <summary>The questions and names the screens show the user.</summary>
Public Module ApplicationAssistance
    Public ReadOnly Property ApplicationName() As String
        Get
            Return Application.ProductName
        End Get
    End Property

    ''' <summary>Asks whether the record the screen shows (state: the screen's caption) is to be deleted; No is the default.</summary>
    Public Function AskDeleteQuestion(ByVal state As String) As DialogResult
        Return MessageBox.Show("Do you want to delete " & If(String.IsNullOrEmpty(state), "this record", state) & "?", ApplicationName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
    End Function
End Module
