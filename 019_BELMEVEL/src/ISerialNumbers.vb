''' <summary>
''' Bindable collection of ISerialNumber rows of one voucher or allocation.
''' </summary>
Public Interface ISerialNumbers
    Inherits IGenericCollection(Of ISerialNumber)
    Function GetXML() As String
    Function IsValid() As Boolean
End Interface
