''' <summary>
''' Holds a buyer address as one string value.
''' </summary>
Public Interface IBuyerAddress

    Property BuyerAddress() As String

End Interface
