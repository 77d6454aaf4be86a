' Disposable IBaseDialog contract with SetData and ParamServviceTaxPaymentPeriod as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IServiceTaxPaymentPeriod
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamServviceTaxPaymentPeriod

End Interface
