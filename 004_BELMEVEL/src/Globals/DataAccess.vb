''' <summary>
''' SqlClient access to the current company database: parameters added with AddParam go to the
''' next statement or stored procedure run.
''' </summary>
Public Class DataAccess
    Private ReadOnly mParams As New List(Of SqlClient.SqlParameter)

    Public Sub ClearParams()
        mParams.Clear()
    End Sub

    ''' <summary>
    ''' Nothing, and a date left at Nothing (Date.MinValue), go as NULL.
    ''' </summary>
    Public Sub AddParam(ByVal name As String, ByVal value As Object)
        mParams.Add(New SqlClient.SqlParameter(name, DBMisc.ParamValue(value)))
    End Sub

    Private Function NewCommand(ByVal text As String, ByVal type As CommandType) As SqlClient.SqlCommand
        Dim cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
        Dim cmd As New SqlClient.SqlCommand(text, cn)
        cmd.CommandType = type
        cmd.Parameters.AddRange(mParams.ToArray())
        mParams.Clear()
        cn.Open()
        Return cmd
    End Function

    ''' <summary>
    ''' The reader owns its connection: closing the reader closes it.
    ''' </summary>
    Public Function GetDataReader(ByVal sql As String) As SqlClient.SqlDataReader
        Dim cmd As SqlClient.SqlCommand = NewCommand(sql, CommandType.Text)
        Try
            Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch
            cmd.Connection.Close()
            Throw
        End Try
    End Function

    ''' <summary>The nameColumn of the table's row whose idColumn is id ("" when there is none).</summary>
    Public Function GetDataName(ByVal id As Object, ByVal table As String, ByVal nameColumn As String, ByVal idColumn As String) As String
        AddParam("@id", id)
        Using cmd As SqlClient.SqlCommand = NewCommand("SELECT [" & nameColumn & "] FROM [" & table & "] WHERE [" & idColumn & "] = @id", CommandType.Text)
            Try
                Dim value As Object = cmd.ExecuteScalar()
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return CStr(value)
            Finally
                cmd.Connection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' The rows a stored procedure returns; the reader owns its connection like GetDataReader's.
    ''' </summary>
    Public Function GetProcReader(ByVal procedureName As String) As SqlClient.SqlDataReader
        Dim cmd As SqlClient.SqlCommand = NewCommand(procedureName, CommandType.StoredProcedure)
        Try
            Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
        Catch
            cmd.Connection.Close()
            Throw
        End Try
    End Function

    Public Function RunSQL(ByVal sql As String) As Integer
        Using cmd As SqlClient.SqlCommand = NewCommand(sql, CommandType.Text)
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try
        End Using
    End Function

    Public Function RunProc(ByVal procedureName As String) As Integer
        Using cmd As SqlClient.SqlCommand = NewCommand(procedureName, CommandType.StoredProcedure)
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try
        End Using
    End Function
End Class
