Imports System.Data.SqlClient

''' <summary>
''' A WHERE clause built from field comparisons joined by AND; its values go in as parameters.
''' </summary>
Public Class SQLCondition

    Private ReadOnly mFields As New List(Of String)
    Private ReadOnly mValues As New List(Of Object)

    Public Sub Add(ByVal field As String, ByVal op As SQLOperator, ByVal value As Object)
        mFields.Add(field)
        mValues.Add(value)
    End Sub

    ''' <summary>The clause ("F1 = @p0 AND ..."), its parameters added to cmd.</summary>
    Public Function ToSql(ByVal cmd As SqlCommand) As String
        Dim parts As New List(Of String)
        For i As Integer = 0 To mFields.Count - 1
            parts.Add(mFields(i) & " = @p" & i)
            cmd.Parameters.AddWithValue("@p" & i, mValues(i))
        Next
        Return String.Join(" AND ", parts)
    End Function

End Class
