''' <summary>
''' Bindable collection of IOrderTerm rows of one voucher or allocation.
''' </summary>
Public Interface IOrderTerms
    Inherits IGenericCollection(Of IOrderTerm)
    Function GetXML() As String
End Interface
