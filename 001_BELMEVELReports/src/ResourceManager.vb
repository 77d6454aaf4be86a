''' <summary>
''' The reports' own resources by name (e.g. the grid layouts "011.xml"), read from the assembly's
''' resources.
''' </summary>
Public NotInheritable Class ResourceManager
    Private Shared ReadOnly mInstance As New ResourceManager

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As ResourceManager
        Get
            Return mInstance
        End Get
    End Property

    ''' <summary>The resource text named name; Nothing when there is none.</summary>
    Public Function GetString(ByVal name As String) As String
        Return My.Resources.Resources.ResourceManager.GetString(name)
    End Function
End Class
