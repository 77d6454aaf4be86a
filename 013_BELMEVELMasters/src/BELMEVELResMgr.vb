''' <summary>
''' The texts of the masters' messages by name: the project's resources first, else the built-in
''' text; a name with neither comes back as it is.
''' </summary>
Public NotInheritable Class BELMEVELResMgr
    Public Shared Function GetString(ByVal name As String) As String
        Dim text As String = My.Resources.ResourceManager.GetString(name)
        If text IsNot Nothing Then Return text
        Select Case name
            Case "PrimaryKeyViolated" : Return "A record with this key already exists."
            Case "DuplicateVType" : Return "A voucher type with this name already exists."
        End Select
        Return name
    End Function
End Class
