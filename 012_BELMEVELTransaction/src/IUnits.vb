' Disposable IBaseDialog contract with SetData and ParamUnits as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IUnits
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamUnits
End Interface
