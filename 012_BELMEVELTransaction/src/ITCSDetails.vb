' Disposable IBaseDialog contract with SetData and ParamTCSDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface ITCSDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamTCSDetails
End Interface
