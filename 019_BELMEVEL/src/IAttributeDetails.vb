''' <summary>
''' Bindable collection of IAttributeDetail rows of one voucher or allocation.
''' </summary>
Public Interface IAttributeDetails
    Inherits IGenericCollection(Of IAttributeDetail)
    Function GetXML() As String
    Function IsValid() As Boolean
End Interface
