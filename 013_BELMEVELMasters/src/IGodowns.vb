''' <summary>
''' A godown of the partial-update collections (GodownsColl).
''' </summary>
Public Interface IGodowns
    Property GodownNo() As Integer
    Sub SetField(ByVal fieldName As String, ByVal value As Object)
End Interface
