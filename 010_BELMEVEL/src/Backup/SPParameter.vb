''' <summary>A named value for a stored procedure run by ExecuteStoredProcedure.</summary>
Public Class SPParameter
    Public ReadOnly Name As String
    Public ReadOnly Value As Object

    Public Sub New(ByVal name As String, ByVal value As Object)
        Me.Name = name
        Me.Value = value
    End Sub
End Class
