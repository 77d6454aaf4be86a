''' <summary>Single-value queries on the company database.</summary>
Public Class AlpsDAL
    Private Shared ReadOnly instance As New AlpsDAL

    Public Shared Function GetInstance() As AlpsDAL
        Return instance
    End Function

    ''' <summary>The first value of the query; Nothing when it gives no row.</summary>
    Public Function GetExecuteScalar(ByVal sql As String) As Object
        Dim dt As DataTable = New Global.BELMEVEL.DBMisc().GetDataTableSQL(sql)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)(0)
    End Function
End Class
