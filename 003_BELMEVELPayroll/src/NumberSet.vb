Imports System.Data.SqlClient

Namespace DBConn

    ''' <summary>SELECTs of chosen columns from the company database open now.</summary>
    Public Class NumberSet

        ''' <summary>The rows of SELECT fields FROM tables WHERE whereClause.</summary>
        Public Function GetRecordsWithSpecifiedFields(ByVal fields As String, ByVal tables As String, ByVal whereClause As String) As DataTable
            Dim table As New DataTable
            Using cn As New SqlConnection(BELMEVEL.SqlClientConnectionString(BELMEVEL.GetDatabase())),
                  da As New SqlDataAdapter("SELECT " & fields & " FROM " & tables & " WHERE " & whereClause, cn)
                da.Fill(table)
            End Using
            Return table
        End Function

        ''' <summary>The date without its time of a date column, as the FullDate function the payroll SQL also calls.</summary>
        Public Function FullDate(ByVal column As String) As String
            Return "FullDate(" & column & ")"
        End Function

    End Class

End Namespace
