''' <summary>
''' The company the masters' XML import/export works on (Company, shown as CompanyLogo once
''' connected) and queries on its database.
''' </summary>
Public NotInheritable Class CompanyConnect
    ''' <summary>The company (database) in use.</summary>
    Public Shared Property Company() As String

    ''' <summary>The company connected to last (empty before connect).</summary>
    Public Shared Property CompanyLogo() As String = ""

    Public Shared Sub connect(ByVal companyName As String)
        Company = companyName
        CompanyLogo = companyName
    End Sub

    Private Shared Function Database() As String
        If String.IsNullOrEmpty(Company) Then Return GetDatabase()
        Return Company
    End Function

    Public Shared Function getDataTable(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The first row of the query, or Nothing.</summary>
    Public Shared Function getDataRow(ByVal sql As String) As DataRow
        Dim dt As DataTable = getDataTable(sql)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    Public Shared Function execute(ByVal sql As String) As Integer
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(sql, cn)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function
    ''' <summary>Runs the statement with the values as its parameters @p0, @p1, ... (Nothing as NULL).</summary>
    Public Shared Function execute(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(sql, cn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, If(values(i), DBNull.Value))
                Next
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function
    ''' <summary>Adds a row to the table: the values by column name (case ignored); columns the table lacks, and its identity columns, are left out.</summary>
    Public Shared Sub insert(ByVal table As String, ByVal values As IDictionary(Of String, String))
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            Using da As New SqlClient.SqlDataAdapter("SELECT * FROM [" & table.Replace("]", "]]") & "] WHERE 1 = 0", cn)
                Dim dt As New DataTable
                da.FillSchema(dt, SchemaType.Source)
                Dim row As DataRow = dt.NewRow()
                For Each kv As KeyValuePair(Of String, String) In values
                    Dim c As DataColumn = dt.Columns(kv.Key)
                    If c IsNot Nothing AndAlso Not c.AutoIncrement AndAlso Not c.ReadOnly Then row(c) = If(kv.Value = "" AndAlso c.DataType IsNot GetType(String), DBNull.Value, CObj(kv.Value))
                Next
                dt.Rows.Add(row)
                Using cb As New SqlClient.SqlCommandBuilder(da)
                    cb.QuotePrefix = "[" : cb.QuoteSuffix = "]"
                    da.InsertCommand = cb.GetInsertCommand()
                    da.Update(dt)
                End Using
            End Using
        End Using
    End Sub

End Class
