''' <summary>
''' Excise rule details of a purchase invoice.
''' </summary>
Public Interface IPurchaseInvoiceExciseRules
    Inherits IExciseRules
End Interface
