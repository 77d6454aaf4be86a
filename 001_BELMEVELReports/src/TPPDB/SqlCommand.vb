Namespace Global.TPPDB.DAL
    ''' <summary>A query on the company database, as TPPDB.DAL.SqlDataAdapter fills from it.</summary>
    Public Class SqlCommand
        Public Property CommandText As String
        ''' <summary>The connection the caller gave (the company's ADO connection); the query runs on
        ''' the open company's database.</summary>
        Public Property Connection As Object

        Public Sub New(ByVal commandText As String, ByVal connection As Object)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub
    End Class
End Namespace
