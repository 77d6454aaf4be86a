Namespace UI
    ''' <summary>The main window's view of the data-sync tracker (state of the cloud copy); one shared window.</summary>
    Public Class TowerTracker
        Inherits Form

        Private Shared m_DefInstance As TowerTracker

        Public Shared ReadOnly Property DefInstance() As TowerTracker
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New TowerTracker
                Return m_DefInstance
            End Get
        End Property
    End Class
End Namespace
