'Exceptions

''' <summary>
''' Raised when Two Tasks are created with the same name
''' </summary>
Public Class DuplicateTaskException
    Inherits System.Data.DuplicateNameException
    Private mtaskName As String
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public ReadOnly Property TaskName() As String
        Get
            Return mtaskName
        End Get
    End Property

    ''' <summary>
    ''' This fixed text replaces any message passed to the constructor.
    ''' </summary>
    Public Overrides ReadOnly Property Message() As String
        Get
            Return "Task Scheduler cannot create two tasks with the same name"
        End Get
    End Property

End Class
