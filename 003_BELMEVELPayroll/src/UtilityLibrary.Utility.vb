Imports System.Data.SqlClient

Namespace Global.UtilityLibrary

    ''' <summary>
    ''' The command helpers the payroll settings screen builds its SQL with: one connection to the
    ''' current company database (GetCommand makes its commands, ConnectToDatabase opens it,
    ''' CloseConnection closes it), SQL literals for text and the current time, and the user name.
    ''' </summary>
    Public Module Utility

        Private mConnection As SqlConnection

        ''' <summary>The connection, pointed at the company open now whenever it is closed.</summary>
        Private Function Connection() As SqlConnection
            If mConnection Is Nothing Then mConnection = New SqlConnection
            If mConnection.State = ConnectionState.Closed Then
                mConnection.ConnectionString = BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())
            End If
            Return mConnection
        End Function

        ''' <summary>A new command on the company connection (open it with ConnectToDatabase).</summary>
        Public Function GetCommand() As IDbCommand
            Return Connection().CreateCommand()
        End Function

        Public Sub ConnectToDatabase()
            If Connection().State <> ConnectionState.Open Then mConnection.Open()
        End Sub

        Public Sub CloseConnection()
            If mConnection IsNot Nothing Then mConnection.Close()
        End Sub

        Public Sub DisposeObjects(ByVal ParamArray objects() As Object)
            For Each o As Object In objects
                Dim d As IDisposable = TryCast(o, IDisposable)
                If d IsNot Nothing Then d.Dispose()
            Next
        End Sub

        ''' <summary>
        ''' A text value as an SQL literal followed by the comma that separates it from the next
        ''' value: "O'Brien" gives 'O''Brien', .
        ''' </summary>
        Public Function AddText(ByVal value As String) As String
            Return "'" & If(value, "").Replace("'", "''") & "', "
        End Function

        ''' <summary>The current date and time as an SQL literal.</summary>
        Public Function AddDateTime() As String
            Return "'" & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        End Function

        ''' <summary>Guess: refreshes the sundry debtor list after an employee's ledger is made; the
        ''' ledger screens read the Ledger table each time, so nothing is kept to refresh.</summary>
        Public Sub UpdateSundryDebitorList()
        End Sub

        ''' <summary>The name of the user logged in.</summary>
        Public ReadOnly Property CurrentUser() As String
            Get
                Return BELMEVEL.gUser.FullName
            End Get
        End Property

    End Module

End Namespace
