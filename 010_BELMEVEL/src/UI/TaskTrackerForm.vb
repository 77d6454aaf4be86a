Namespace UI
    ''' <summary>The main window's view of the task tracker (scheduled tasks and reminders); one shared window.</summary>
    Public Class TaskTrackerForm
        Inherits Form

        Private Shared m_DefInstance As TaskTrackerForm

        Public Shared ReadOnly Property DefInstance() As TaskTrackerForm
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New TaskTrackerForm
                Return m_DefInstance
            End Get
        End Property
    End Class
End Namespace
