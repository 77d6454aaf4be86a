' Disposable IBaseDialog contract with SetData and ParamServiceTaxPaymentType as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface ITypeOfTaxPayment
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamServiceTaxPaymentType
End Interface
