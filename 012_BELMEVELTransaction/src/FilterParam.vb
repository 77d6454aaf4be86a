''' <summary>A parameter of the procedure that lists a screen's vouchers: name, SQL type and value.</summary>
Public Class FilterParam
    Public Name As String
    Public DbType As SqlDbType
    Public Value As Object

    Public Sub New(ByVal name As String, ByVal dbType As SqlDbType)
        Me.Name = name
        Me.DbType = dbType
    End Sub
End Class
