''' <summary>
''' How connections to the database server are made: the connection string of the current
''' company database for a client kind and connection type, and the server password.
''' </summary>
Public NotInheritable Class globalConstants

    Public Enum DBClient
        SQLDirect
        OLEDB
    End Enum

    ''' <summary>The library (database catalogue) the connection strings are for.</summary>
    Public Shared UtilityLibrary As String = "BELMEVEL"
    Public Shared sqlServerPassword As String = ""

    ''' <summary>The message of a branch check that leaves the decision to the per-window rights
    ''' (an ordinary, not an administrating, user).</summary>
    Public Const GENERIC_USER As String = "GENERIC_USER"
    ''' <summary>The settings the branch check is handed; this edition's check reads none.</summary>
    Public Shared SystemParameters As Object

    ''' <summary>
    ''' The ADO connection string of the current company database, ending with ';'. The server is
    ''' the one setting ADODB.SqlServerSetting reads.
    ''' </summary>
    Public Shared Function getConnectionString(ByVal client As DBClient, ByVal connectionType As ENUM_CONNECTION, ByVal library As String) As String
        Return GetDestinationProvider() & GetDatabase() & ";"
    End Function
End Class
