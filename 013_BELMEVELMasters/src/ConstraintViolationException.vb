''' <summary>A save the database refused because it broke a key or unique constraint.</summary>
<Serializable()> _
Public Class ConstraintViolationException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
