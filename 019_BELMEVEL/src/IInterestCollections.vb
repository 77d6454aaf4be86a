''' <summary>
''' Bindable collection of IInterestCollection rows of one voucher or allocation.
''' </summary>
Public Interface IInterestCollections
    Inherits IGenericCollection(Of IInterestCollection)
    Function GetXML() As String
End Interface
