''' <summary>
''' The database transaction the master records save in. Scopes nest: the work is committed
''' when the outermost scope commits, and rolled back as a whole when any scope rolls back.
''' While a transaction is open, the records' views write through its connection.
''' </summary>
Friend Module MasterTransaction
    Private mConnection As SqlClient.SqlConnection
    Private mTransaction As SqlClient.SqlTransaction
    ''' <summary>One entry per open scope: True once the scope has committed or rolled back.</summary>
    Private ReadOnly mScopes As New Stack(Of Boolean)

    Public ReadOnly Property Connection() As SqlClient.SqlConnection
        Get
            Return mConnection
        End Get
    End Property

    Public ReadOnly Property Transaction() As SqlClient.SqlTransaction
        Get
            Return mTransaction
        End Get
    End Property

    Public Sub BeginScope()
        If mScopes.Count = 0 Then
            mConnection = New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
            mConnection.Open()
            mTransaction = mConnection.BeginTransaction()
        End If
        mScopes.Push(False)
    End Sub

    ''' <summary>Marks the innermost scope committed; the outermost commits the work.</summary>
    Public Sub CommitScope()
        If mScopes.Count = 0 OrElse mScopes.Peek() Then Return
        mScopes.Pop()
        mScopes.Push(True)
        If mScopes.Count = 1 AndAlso mTransaction IsNot Nothing Then
            mTransaction.Commit()
            Close()
        End If
    End Sub

    ''' <summary>Marks the innermost scope finished and rolls back the whole transaction.</summary>
    Public Sub RollbackScope()
        If mScopes.Count = 0 Then Return
        mScopes.Pop()
        mScopes.Push(True)
        If mTransaction IsNot Nothing Then
            mTransaction.Rollback()
            Close()
        End If
    End Sub

    ''' <summary>Closes the innermost scope, committing it when it was left open.</summary>
    Public Sub EndScope()
        If mScopes.Count = 0 Then Return
        If Not mScopes.Peek() Then CommitScope()
        mScopes.Pop()
    End Sub

    Private Sub Close()
        If mConnection IsNot Nothing Then mConnection.Dispose()
        mConnection = Nothing
        mTransaction = Nothing
    End Sub
End Module
