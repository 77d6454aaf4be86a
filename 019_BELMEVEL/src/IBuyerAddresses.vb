''' <summary>
''' Bindable collection of IBuyerAddress rows of one voucher or allocation.
''' </summary>
Public Interface IBuyerAddresses
    Inherits IGenericCollection(Of IBuyerAddress)
    Function GetXML() As String
End Interface
