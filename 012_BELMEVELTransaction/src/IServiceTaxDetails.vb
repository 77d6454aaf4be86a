' Disposable IBaseDialog contract with SetData and ParamServiceTaxDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IServiceTaxDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamServiceTaxDetails

End Interface
