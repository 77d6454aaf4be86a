''' <summary>
''' The names of one kind of master of the open company (stock groups, godowns) by ID.
''' </summary>
Public Class MasterNameLookup

    Private ReadOnly mSql As String

    ''' <summary>table holds the masters, keyColumn their ID; both have a Name column.</summary>
    Public Sub New(ByVal table As String, ByVal keyColumn As String)
        mSql = "SELECT Name FROM " & table & " WHERE " & keyColumn & " = @p0"
    End Sub

    ''' <summary>The name of the master with ID id ("" when there is none).</summary>
    Public Function GetName(ByVal id As Integer) As String
        Return Convert.ToString(New DBMisc().ExecuteQueryReturnField(mSql, id))
    End Function

End Class
