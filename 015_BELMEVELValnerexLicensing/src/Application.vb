''' <summary>
''' The licensing state the dialogs share with the running program: the wait cursor while the
''' licence server is asked, and the request to end the program (the host exits when
''' clientExit is set).
''' </summary>
Friend NotInheritable Class Application

    Private Shared mWaitCursor As Boolean

    Public Shared Property waitCursor() As Boolean
        Get
            Return mWaitCursor
        End Get
        Set(ByVal value As Boolean)
            mWaitCursor = value
            Cursor.Current = If(value, Cursors.WaitCursor, Cursors.Default)
        End Set
    End Property

    Public Shared Property clientExit() As Boolean

End Class
