' Each query opens its own SqlConnection to the current company database and disposes it
' afterwards, with SqlDataAdapter.Fill opening and closing it. The filtering GetDataTable binds
' its value as an SQL parameter named after the column.
Imports System.Data.SqlClient

''' <summary>Reads and changes the current company database for the setup assistant.</summary>
Public Class DBHelper
    Private Shared Function Open() As SqlConnection
        Return New SqlConnection(SqlClientConnectionString(GetDatabase()))
    End Function

    Public Function ExecuteDataSet(ByVal type As CommandType, ByVal sql As String) As DataSet
        Dim ds As New DataSet
        Using cn As SqlConnection = Open(), da As New SqlDataAdapter(New SqlCommand(sql, cn) With {.CommandType = type})
            da.Fill(ds)
        End Using
        Return ds
    End Function

    ''' <summary>All rows of the table.</summary>
    Public Function GetDataTable(ByVal table As String) As DataTable
        Return Query("SELECT * FROM [" & table & "]", Nothing)
    End Function

    ''' <summary>The rows of the table whose column p.Name holds p.Value, ordered by orderBy.</summary>
    Public Function GetDataTable(ByVal table As String, ByVal orderBy As String, ByVal p As DBParameter) As DataTable
        ' With table "T", orderBy "N" and p.Name "G", this gives SELECT * FROM [T] WHERE [G] = @G
        ' ORDER BY [N].
        Return Query("SELECT * FROM [" & table & "] WHERE [" & p.Name & "] = @" & p.Name & " ORDER BY [" & orderBy & "]", p)
    End Function

    Private Function Query(ByVal sql As String, ByVal p As DBParameter) As DataTable
        Dim dt As New DataTable
        Using cn As SqlConnection = Open(), cmd As New SqlCommand(sql, cn)
            ' The parameter's name must match the "@" & p.Name placeholder built into the query
            ' text.
            If p IsNot Nothing Then cmd.Parameters.Add(New SqlParameter("@" & p.Name, p.Type) With {.Value = p.Value})
            Using da As New SqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        End Using
        Return dt
    End Function
End Class
