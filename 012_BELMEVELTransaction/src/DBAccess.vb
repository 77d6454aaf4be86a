Namespace Global.DAL
    ''' <summary>
    ''' Statements and queries on the open company's database for the screens that run their own
    ''' SQL (DAL.Fill, DAL.DBAccess.ExecuteNonQuery).
    ''' </summary>
    Public Module DBAccess
        ''' <summary>Runs a statement; the number of rows it touched.</summary>
        Public Function ExecuteNonQuery(ByVal sql As String) As Integer
            Return New Global.BELMEVEL.DBMisc().ExecSQLQuery(sql)
        End Function

        ''' <summary>The rows of a query.</summary>
        Public Function Fill(ByVal sql As String) As DataTable
            Return New Global.BELMEVEL.DBMisc().GetDataTableSQL(sql)
        End Function
    End Module
End Namespace
