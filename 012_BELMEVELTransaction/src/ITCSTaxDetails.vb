' Disposable IBaseDialog contract with SetData and ParamTCSTaxDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface ITCSTaxDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamTCSTaxDetails
End Interface
