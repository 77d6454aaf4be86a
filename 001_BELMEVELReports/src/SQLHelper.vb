''' <summary>
''' Runs the reports' SQL text on the open company's database (through 004's DBMisc).
''' </summary>
Public Class SQLHelper
    ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
    Public Shared Function ExecuteScalar(ByVal sql As String) As Object
        Return New DBMisc().ExecuteQueryReturnField(sql)
    End Function

    ''' <summary>Runs a statement that changes the database; returns the rows it touched.</summary>
    Public Shared Function ExecuteNonQuery(ByVal sql As String) As Integer
        Return New DBMisc().ExecSQLQuery(sql)
    End Function
End Class
