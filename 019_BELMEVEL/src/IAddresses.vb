''' <summary>
''' Bindable collection of IAddress rows of one voucher or allocation.
''' </summary>
Public Interface IAddresses
    Inherits IGenericCollection(Of IAddress)
    Function GetXML() As String
End Interface
