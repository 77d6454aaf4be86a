' Disposable IBaseDialog contract with SetData and ParamServiceTaxClass as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IServiceTaxClass
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamServiceTaxClass
End Interface
