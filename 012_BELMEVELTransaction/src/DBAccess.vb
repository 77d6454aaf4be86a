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

        ''' <summary>DBNull for an empty value of the type (blank text, no date), else the value as it is, for a database column.</summary>
        Public Function CheckAndReturnDBNullValue(ByVal value As Object, ByVal type As BaseDBDataTypes) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            Select Case type
                Case BaseDBDataTypes.SqlString
                    If CStr(value).Length = 0 Then Return DBNull.Value
                Case BaseDBDataTypes.SqlDate
                    If CDate(value) = Date.MinValue Then Return DBNull.Value
            End Select
            Return value
        End Function

        ''' <summary>Column types CheckAndReturnDBNullValue tells empty values by.</summary>
        Public Enum BaseDBDataTypes
            SqlString
            SqlDate
            SqlInt
            SqlDecimal
        End Enum
    End Module
End Namespace
