Namespace UI
    ''' <summary>
    ''' The main window's container of the reports gallery (books, final accounts, inventory, statutory...): one shared window, or a new one per screen when
    ''' ShowMultipleWindow is set (Window > Open in Multiple Windows).
    ''' </summary>
    Public Class ReportForm
        Inherits Form

        Private Shared m_DefInstance As ReportForm

        ''' <summary>Open each screen in its own window instead of reusing this one.</summary>
        Public ShowMultipleWindow As Boolean

        Public Sub New()
            Text = "Reports"
        End Sub

        Public Shared Property DefInstance() As ReportForm
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New ReportForm
                Return m_DefInstance
            End Get
            Set(ByVal value As ReportForm)
                m_DefInstance = value
            End Set
        End Property
    End Class
End Namespace
