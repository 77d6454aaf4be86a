' Offers shared checks keyed by a window ID string: whether data exists for a record, whether a
' save mode is allowed, and permission to save or delete.
Imports UtilityLibrary
<Serializable()> _
Friend Class GeneralValidation

    Public Shared Sub DataExists(ByVal WindowID As String, ByVal mRecID As Integer)

    End Sub

    Public Shared Function VerifySecurity(ByVal sWID As String, ByVal ModeCA As eSaveModeType) As Boolean

    End Function

    Public Shared Sub HasPermissionToSave(ByVal IsAddMode As Boolean, ByVal WindowID As String)

    End Sub

    Public Shared Sub HasPermissionToDelete(ByVal WindowID As String)

    End Sub
End Class
