''' <summary>
''' A named, typed value passed to a query (e.g. "@FromDate", DbType.DateTime, a date).
''' </summary>
Public Class QueryParameter
    Public ReadOnly Property Name As String
    Public ReadOnly Property DbType As DbType
    Public ReadOnly Property Value As Object

    Public Sub New(ByVal name As String, ByVal dbType As DbType, ByVal value As Object)
        Me.Name = name
        Me.DbType = dbType
        Me.Value = value
    End Sub
End Class
