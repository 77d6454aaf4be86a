''' <summary>
''' Holds a single user description string.
''' </summary>
Public Interface IUserDescription
#Region "Properties"
    Property UserDescription() As String
#End Region
End Interface
