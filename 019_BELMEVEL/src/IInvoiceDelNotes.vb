''' <summary>
''' Bindable collection of IInvoiceDelNote rows of one voucher or allocation.
''' </summary>
Public Interface IInvoiceDelNotes
    Inherits IGenericCollection(Of IInvoiceDelNote)
    Function GetXML() As String
End Interface
