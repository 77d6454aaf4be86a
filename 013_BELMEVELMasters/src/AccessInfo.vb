''' <summary>
''' The names of the masters of each kind as saved or deleted in this session, with the command
''' that last touched each (the screens' lists of masters read them).
''' </summary>
Public NotInheritable Class AccessInfo
    Private Shared ReadOnly mMasters As New Dictionary(Of Type, Dictionary(Of String, CommandOperation))

    Public Shared Sub UpdateMasterInfo(ByVal name As String, ByVal masterType As Type, ByVal command As CommandOperation)
        If Not mMasters.ContainsKey(masterType) Then mMasters(masterType) = New Dictionary(Of String, CommandOperation)(StringComparer.OrdinalIgnoreCase)
        mMasters(masterType)(name) = command
    End Sub

    Public Shared Sub RemoveMasterInfo(ByVal name As String, ByVal masterType As Type)
        If mMasters.ContainsKey(masterType) Then mMasters(masterType).Remove(name)
    End Sub
End Class
