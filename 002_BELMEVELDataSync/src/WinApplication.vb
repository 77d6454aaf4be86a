''' <summary>
''' The running client application as the sync window sees it: the database explorer with
''' the grid of open company files, and the user interface that shows pages.
''' </summary>
Public Class WinApplication

    Private Shared mInstance As New WinApplication

    Public Shared ReadOnly Property Instance() As WinApplication
        Get
            Return mInstance
        End Get
    End Property

    Public ReadOnly Property DBExplorer() As New DBExplorer

    Public ReadOnly Property UserInterface() As New UserInterface

End Class
