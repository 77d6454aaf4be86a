''' <summary>
''' Fetches a report's rows from the company database: SQLString is the query (or Exec of a
''' procedure), Fill runs it.
''' </summary>
Public Class DataManager
    Public Property Report As eReports
    Public Property SQLString As String

    ''' <summary>The rows SQLString returns.</summary>
    Public Function Fill() As DataTable
        Return cDBMisc.GetDataTableSQL(SQLString)
    End Function
End Class
