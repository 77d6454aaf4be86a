' Disposable IBaseDialog contract with SetData and ParamPOSAddress as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IPOSAddress
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Property Parameters() As ParamPOSAddress
End Interface
