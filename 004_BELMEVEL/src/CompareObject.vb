''' <summary>
''' Treats any two instances of exactly the same runtime type as equal, and derives the hash from
''' the type so equal objects always share a hash.
''' </summary>
<Serializable()> _
Public Class CompareObject

    Public Overrides Function Equals(ByVal obj As Object) As Boolean

        If obj Is Nothing Then
            Return False
        End If

        If Not (obj.GetType() Is Me.GetType()) Then
            Return False
        End If

        Return True

    End Function

    Public Overrides Function GetHashCode() As Integer

        Return Me.GetType().GetHashCode()

    End Function

    Public Overrides Function ToString() As String

        Dim returnvalue As String

        Return returnvalue

    End Function

End Class
