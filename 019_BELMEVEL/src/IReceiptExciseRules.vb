''' <summary>
''' Excise rule details of a receipt.
''' </summary>
Public Interface IReceiptExciseRules
    Inherits IExciseRules
End Interface
