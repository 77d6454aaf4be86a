''' <summary>
''' The name and key of a master an entry points to (the employee or loan type of an employee
''' loan), as the master screens show and choose it.
''' </summary>
Public Class AcName

    Public Sub New(ByVal name As String, ByVal pk As Integer)
        Me.Name = name
        Me.Pk = pk
    End Sub

    Public ReadOnly Property Name As String
    Public ReadOnly Property Pk As Integer

    Public Overrides Function ToString() As String
        Return Name
    End Function

End Class
