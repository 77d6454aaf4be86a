''' <summary>
''' Settings shared by the sync windows: the folder that holds the server's data and the
''' folder of the local databases.
''' </summary>
Public Class GlobalProperties

    Private Shared mInstance As New GlobalProperties

    Public Shared ReadOnly Property Instance() As GlobalProperties
        Get
            Return mInstance
        End Get
    End Property

    Public Property SourceDBsFolderPath() As String

    Public Property DestinationDBsFolderPath() As String

End Class
