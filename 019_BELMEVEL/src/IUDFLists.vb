''' <summary>
''' Bindable collection of IUDFList rows of one voucher or allocation.
''' </summary>
Public Interface IUDFLists
    Inherits IGenericCollection(Of IUDFList)
    Function GetXML() As String
End Interface
