Namespace UI
    ''' <summary>
    ''' The main window's container of the masters gallery (ledgers, groups, stock items, voucher types...): one shared window, or a new one per screen when
    ''' ShowMultipleWindow is set (Window > Open in Multiple Windows).
    ''' </summary>
    Public Class MasterForm
        Inherits Form

        Private Shared m_DefInstance As MasterForm

        ''' <summary>Open each screen in its own window instead of reusing this one.</summary>
        Public ShowMultipleWindow As Boolean

        Public Sub New()
            Text = "Masters"
        End Sub

        Public Shared Property DefInstance() As MasterForm
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New MasterForm
                Return m_DefInstance
            End Get
            Set(ByVal value As MasterForm)
                m_DefInstance = value
            End Set
        End Property
    End Class
End Namespace
