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

    ''' <summary>
    ''' Brings one master into the table: the stored row of the same name (the Name column, else
    ''' the first text column; for a master without a name, of the same key) takes the values,
    ''' else a new row is added, keeping the key given when no row holds it yet, so the masters
    ''' that refer to it (a ledger's group) still find it. Columns the table computes are left out.
    ''' </summary>
    Public Shared Sub import(ByVal table As String, ByVal values As IDictionary(Of String, String))
        Dim t As String = "[" & table.Replace("]", "]]") & "]"
        Dim dt As New DataTable
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            Using da As New SqlClient.SqlDataAdapter("SELECT * FROM " & t & " WHERE 1 = 0", cn)
                da.FillSchema(dt, SchemaType.Source)
            End Using
        End Using
        Dim key As DataColumn = If(dt.PrimaryKey.Length = 1, dt.PrimaryKey(0), Nothing)
        Dim name As DataColumn = If(dt.Columns("Name"), dt.Columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) c IsNot key AndAlso c.DataType Is GetType(String)))
        Dim row As DataRow = dt.NewRow()
        Dim given As New List(Of DataColumn)
        For Each kv As KeyValuePair(Of String, String) In values
            Dim c As DataColumn = dt.Columns(kv.Key)
            If c Is Nothing OrElse given.Contains(c) OrElse (c.ReadOnly AndAlso Not c.AutoIncrement) Then Continue For
            c.ReadOnly = False
            row(c) = If(kv.Value = "" AndAlso c.DataType IsNot GetType(String), DBNull.Value, CObj(kv.Value))
            given.Add(c)
        Next
        Dim match As DataRow = Nothing
        If name IsNot Nothing AndAlso given.Contains(name) Then
            match = getDataRow(t, name, row(name))
        ElseIf key IsNot Nothing AndAlso given.Contains(key) Then
            match = getDataRow(t, key, row(key))
        End If
        If match IsNot Nothing AndAlso key Is Nothing Then Return
        If match IsNot Nothing OrElse (key IsNot Nothing AndAlso given.Contains(key) AndAlso getDataRow(t, key, row(key)) IsNot Nothing) Then given.Remove(key)
        If given.Count = 0 Then Return
        Dim args As Object() = given.Select(Function(c) row(c)).ToArray()
        If match IsNot Nothing Then
            execute("UPDATE " & t & " SET " & String.Join(", ", given.Select(Function(c, i) "[" & c.ColumnName & "] = @p" & i)) & " WHERE [" & key.ColumnName & "] = @p" & given.Count, args.Concat({match(key.ColumnName)}).ToArray())
        Else
            execute("INSERT INTO " & t & " (" & String.Join(", ", given.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" & String.Join(", ", given.Select(Function(c, i) "@p" & i)) & ")", args)
        End If
    End Sub

    ''' <summary>The first row of the table whose column holds value, or Nothing.</summary>
    Private Shared Function getDataRow(ByVal table As String, ByVal column As DataColumn, ByVal value As Object) As DataRow
        Dim dt As New DataTable
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            Using da As New SqlClient.SqlDataAdapter("SELECT * FROM " & table & " WHERE [" & column.ColumnName & "] = @p0", cn)
                da.SelectCommand.Parameters.AddWithValue("@p0", value)
                da.Fill(dt)
            End Using
        End Using
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

End Class
