''' <summary>
''' CopyTable is a class that can be used to copy one table from one database to another.
''' </summary>
''' <remarks></remarks>
Public Class CopyTable

#Region "Properties & Declarations"

    Private _sourceConnection As IDbConnection
    Private _destinationConnection As ADODB.Connection

    ''' <summary>
    ''' IDbConnection to the source database.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SourceConnection() As IDbConnection
        Get
            Return _sourceConnection
        End Get
        Set(ByVal Value As IDbConnection)
            _sourceConnection = Value
        End Set
    End Property

    Public Property DestinationConnection() As ADODB.Connection
        Get
            Return _destinationConnection
        End Get
        Set(ByVal Value As ADODB.Connection)
            _destinationConnection = Value
        End Set
    End Property
#End Region

#Region "Public Functions"

    Public Sub Copy(ByVal tableName As String)

        Dim sSql As String
        ' Any ] in the name is doubled so it stays inside the brackets: a]b becomes [a]]b]. SELECT
        ' INTO creates the target table, so a table with that name must not already exist there.
        ' The rows are read from the source database on the same server ([source]..[table]).
        sSql = "SELECT * INTO [" + Replace(tableName, "]", "]]") + "] FROM [" + Replace(SourceConnection.Database, "]", "]]") + "]..[" + Replace(tableName, "]", "]]") + "]"
        ' adExecuteNoRecords tells ADO not to build a recordset for the result.
        DestinationConnection.Execute(sSql, , ADODB.ExecuteOptionEnum.adExecuteNoRecords)

    End Sub

#End Region

End Class
