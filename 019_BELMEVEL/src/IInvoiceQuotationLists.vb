''' <summary>
''' Bindable collection of IInvoiceQuotationList rows of one voucher or allocation.
''' </summary>
Public Interface IInvoiceQuotationLists
    Inherits IGenericCollection(Of IInvoiceQuotationList)
    Function GetXML() As String
End Interface
