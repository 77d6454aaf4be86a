''' <summary>
''' The defaults of the user's session the report titles show: the open company's name.
''' </summary>
Public NotInheritable Class UserDefaults
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Company() As String
        Get
            Return gCompanyName
        End Get
    End Property
End Class
