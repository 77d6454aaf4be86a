''' <summary>
''' Serial number with a Name and an IsValid check. Unlike ISerialNo, it is not a child entity.
''' </summary>
Public Interface ISerialNumber
#Region "Properties"
    Property Name() As String
#End Region
    Function IsValid() As Boolean
End Interface
