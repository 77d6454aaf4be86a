' Declares a serializable class with one shared routine, DataExists, that takes a window ID and a
' record ID.
Imports CDOM
Imports CDBase
<Serializable()> _
Public Class CGeneralValidation

    Public Shared Sub DataExists(ByVal WindowID As String, ByVal mRecID As Integer)
    End Sub

End Class
