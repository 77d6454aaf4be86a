''' <summary>
''' Bindable collection of IInvoiceOrderList rows of one voucher or allocation.
''' </summary>
Public Interface IInvoiceOrderLists
    Inherits IGenericCollection(Of IInvoiceOrderList)
    Function GetXML() As String
End Interface
