''' <summary>
''' Data helpers of a master screen (its ConWin): queries on the company database and the
''' company's connection details.
''' </summary>
Public Class ConWin

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return New DBMisc().GetDataTableSQL(sql)
    End Function

    Public Function ExecuteQuery(ByVal sql As String) As Integer
        Return New DBMisc().ExecSQLQuery(sql)
    End Function

    ''' <summary>True when the query returns a row.</summary>
    Public Function RecordExists(ByVal sql As String) As Boolean
        Return GetDataTable(sql).Rows.Count > 0
    End Function

    Public Function GetConnectionInfo() As ConnectionInfo
        Return New ConnectionInfo
    End Function

    ''' <summary>The company connection's details: the statutory unit in use.</summary>
    Public Class ConnectionInfo
        Public ReadOnly Property ActiveStatutoryUnit() As StatutoryUnit
            Get
                Return New StatutoryUnit
            End Get
        End Property
    End Class

    ''' <summary>A statutory (tax registration) unit of the company; the company itself is unit 1.</summary>
    Public Class StatutoryUnit
        Public ReadOnly Property StatutoryID() As Integer
            Get
                Return 1
            End Get
        End Property
    End Class
End Class
