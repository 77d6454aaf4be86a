''' <summary>
''' The company the masters' XML import/export works on (Company, shown as CompanyLogo once
''' connected) and queries on its database.
''' </summary>
Public Module CompanyConnect
    ''' <summary>The company (database) in use.</summary>
    Public Property Company() As String

    ''' <summary>The company connected to last (empty before connect).</summary>
    Public Property CompanyLogo() As String = ""

    Public Sub connect(ByVal companyName As String)
        Company = companyName
        CompanyLogo = companyName
    End Sub

    Private Function Database() As String
        If String.IsNullOrEmpty(Company) Then Return GetDatabase()
        Return Company
    End Function

    Public Function getDataTable(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            Using da As New SqlClient.SqlDataAdapter(sql, cn)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    ''' <summary>The first row of the query, or Nothing.</summary>
    Public Function getDataRow(ByVal sql As String) As DataRow
        Dim dt As DataTable = getDataTable(sql)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    Public Function execute(ByVal sql As String) As Integer
        Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(Database()))
            cn.Open()
            Using cmd As New SqlClient.SqlCommand(sql, cn)
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function
End Module
