''' <summary>
''' Runs the reports' SQL text on the open company's database (through 004's DBMisc).
''' </summary>
Public Class SQLHelper
    ''' <summary>The first column of the first row, or Nothing when there is no row.</summary>
    Public Shared Function ExecuteScalar(ByVal sql As String) As Object
        Return New DBMisc().ExecuteQueryReturnField(sql)
    End Function

    ''' <summary>The largest value of field among the rows of source that meet condition ("" when none).</summary>
    Public Shared Function Max(ByVal field As String, ByVal source As String, ByVal condition As String) As String
        Dim v As Object = ExecuteScalar("SELECT MAX(" & field & ") FROM " & source & " WHERE " & condition)
        Return If(v Is Nothing OrElse TypeOf v Is DBNull, "", CStr(v))
    End Function

    ''' <summary>Runs a statement that changes the database; returns the rows it touched.</summary>
    Public Shared Function ExecuteNonQuery(ByVal sql As String) As Integer
        Return New DBMisc().ExecSQLQuery(sql)
    End Function
End Class
