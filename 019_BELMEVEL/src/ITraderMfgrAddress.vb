''' <summary>
''' Wraps one address value as a single string property.
''' </summary>
Public Interface ITraderMfgrAddress
#Region "Properties"
    Property Value() As String
#End Region
End Interface
