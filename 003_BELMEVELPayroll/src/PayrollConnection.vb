''' <summary>
''' The connection a payroll view works through: the company database here (IsWorkingLocal); a
''' server connection would send the sync commands ("Create ..." with the ledger XML) instead.
''' Guess: there is no sync server, so every connection works locally.
''' </summary>
Public Class PayrollConnection
    Public ReadOnly Property Instance() As PayrollConnection
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property IsWorkingLocal() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>Runs command on the data store.</summary>
    Public Sub ExecuteQuery(ByVal command As String)
        Call New PayrollDataStore().ExecuteQuery(command)
    End Sub
End Class
