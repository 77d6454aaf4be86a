''' <summary>A named, typed value for a DBHelper query.</summary>
Public Class DBParameter
    Public ReadOnly Name As String
    Public ReadOnly Type As DbType
    Public ReadOnly Value As Object

    Public Sub New(ByVal name As String, ByVal type As DbType, ByVal value As Object)
        Me.Name = name
        Me.Type = type
        Me.Value = value
    End Sub
End Class
