Imports System.Data.SqlClient
Imports BELMEVEL

Namespace Global.TPLUSPLUS

    ''' <summary>
    ''' Runs SQL text against the open company's database (SqlClient, connection string from
    ''' CompanyAccount.CurrentCompany.BELMEVELConnectionString). The voucher entities save and
    ''' read their rows through it.
    ''' </summary>
    Public Module DB

        ''' <summary>
        ''' The connection string used; set by the caller, else the current company's.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                If mConnectionString IsNot Nothing Then Return mConnectionString
                Return CompanyAccount.CurrentCompany.BELMEVELConnectionString
            End Get
            Set(ByVal value As String)
                mConnectionString = value
            End Set
        End Property
        Private mConnectionString As String

        Public Function ExecuteNonQuery(ByVal sql As String, Optional ByVal parameters As IDictionary(Of String, Object) = Nothing) As Integer
            If String.IsNullOrEmpty(sql) Then Return 0
            Using cn As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, cn)
                AddParameters(cmd, parameters)
                cn.Open()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' Runs a batch with the values it carries as parameters.
        ''' </summary>
        Public Function ExecuteNonQuery(ByVal batch As Global.DRADEREL.SqlBatch) As Integer
            Return ExecuteNonQuery(batch.Text, batch.Parameters)
        End Function

        Public Function ExecuteScalar(ByVal sql As String, Optional ByVal parameters As IDictionary(Of String, Object) = Nothing) As Object
            Using cn As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, cn)
                AddParameters(cmd, parameters)
                cn.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' A reader over the result; closing it closes its connection.
        ''' </summary>
        Public Function Fill(ByVal sql As String) As IDataReader
            Dim cn As New SqlConnection(ConnectionString)
            cn.Open()
            Return New SqlCommand(sql, cn).ExecuteReader(CommandBehavior.CloseConnection)
        End Function

        ''' <summary>
        ''' The whole result of a batch, one table per result set.
        ''' </summary>
        Public Function FillDataSet(ByVal sql As String, Optional ByVal parameters As IDictionary(Of String, Object) = Nothing) As DataSet
            Dim ds As New DataSet
            Using da As New SqlDataAdapter(sql, ConnectionString)
                AddParameters(da.SelectCommand, parameters)
                da.Fill(ds)
            End Using
            Return ds
        End Function

        Private Sub AddParameters(ByVal cmd As SqlCommand, ByVal parameters As IDictionary(Of String, Object))
            If parameters Is Nothing Then Return
            For Each p As KeyValuePair(Of String, Object) In parameters
                cmd.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value))
            Next
        End Sub

    End Module

End Namespace
