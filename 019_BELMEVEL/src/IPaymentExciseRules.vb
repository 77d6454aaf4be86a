''' <summary>
''' Excise rule details of a payment.
''' </summary>
Public Interface IPaymentExciseRules
    Inherits IExciseRules
End Interface
