''' <summary>
''' Excise rule details of a credit-note invoice.
''' </summary>
Public Interface ICreditNoteInvoiceExciseRules
    Inherits IExciseRules
End Interface
