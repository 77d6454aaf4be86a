''' <summary>
''' Provides pre-save and post-save hooks that take a target object ID and an object; as written,
''' both return False without using their arguments.
''' </summary>
Module PluginHelper
    Dim isLoaded As Boolean

#Region "Intialize DRADEREL Plugin Class Method from BELMEVEL"
    Friend Function ExecuteRunPreSave(ByVal targetObjectID As String, ByVal obj As Object) As Boolean
        Return False
    End Function
    Friend Function ExecuteRunPostSave(ByVal targetObjectID As String, ByVal obj As Object) As Boolean
        Return False
    End Function
#End Region

End Module
