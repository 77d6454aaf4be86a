Imports System.Runtime.CompilerServices

''' <summary>
''' Queries straight on an open connection (CompanyAccount.DBConnection).
''' </summary>
Public Module DbConnectionExtensions

    <Extension()> _
    Public Function GetDataTable(ByVal connection As IDbConnection, ByVal sql As String) As DataTable
        Using cmd As IDbCommand = connection.CreateCommand()
            cmd.CommandText = sql
            Dim dt As New DataTable
            Using reader As IDataReader = cmd.ExecuteReader()
                dt.Load(reader)
            End Using
            Return dt
        End Using
    End Function

    ''' <summary>
    ''' The first column of the first row as a number; 0 when there is no row or it is NULL.
    ''' </summary>
    <Extension()> _
    Public Function GetScalarNumericValue(ByVal connection As IDbConnection, ByVal sql As String) As Decimal
        Using cmd As IDbCommand = connection.CreateCommand()
            cmd.CommandText = sql
            Return CheckNullDecimal(cmd.ExecuteScalar())
        End Using
    End Function
End Module
