Namespace UI
    ''' <summary>
    ''' The main window's container of the vouchers gallery (payment, receipt, sales, purchase...): one shared window, or a new one per screen when
    ''' ShowMultipleWindow is set (Window > Open in Multiple Windows).
    ''' </summary>
    Public Class TransactionForm
        Inherits Form

        Private Shared m_DefInstance As TransactionForm

        ''' <summary>Open each screen in its own window instead of reusing this one.</summary>
        Public ShowMultipleWindow As Boolean

        Public Sub New()
            Text = "Transactions"
        End Sub

        Public Shared Property DefInstance() As TransactionForm
            Get
                If m_DefInstance Is Nothing OrElse m_DefInstance.IsDisposed Then m_DefInstance = New TransactionForm
                Return m_DefInstance
            End Get
            Set(ByVal value As TransactionForm)
                m_DefInstance = value
            End Set
        End Property
    End Class
End Namespace
