Namespace Global.BELMEVEL.Common
    ''' <summary>A user of the company (the Users table) as the reports see them.</summary>
    Public Class User
        ''' <summary>True when the user may edit what a report shows (an administrator; a guess:
        ''' the Users table keeps no separate edit right).</summary>
        Public Property AllowEdit As Boolean

        ''' <summary>The user of that name (Username or FullName) in the open company; a user not
        ''' found may not edit. companyName names the company the caller means (the open one).</summary>
        Public Shared Function GetUser(ByVal companyName As String, ByVal userName As String) As User
            Dim u As New User
            Using cn As New SqlClient.SqlConnection(SqlClientConnectionString(GetDatabase()))
                cn.Open()
                Using cmd As New SqlClient.SqlCommand("SELECT Admin FROM Users WHERE Username = @name OR FullName = @name", cn)
                    cmd.Parameters.AddWithValue("@name", If(userName, ""))
                    Dim admin As Object = cmd.ExecuteScalar()
                    u.AllowEdit = admin IsNot Nothing AndAlso Not IsDBNull(admin) AndAlso CInt(admin) <> 0
                End Using
            End Using
            Return u
        End Function
    End Class
End Namespace
