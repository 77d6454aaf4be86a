' Disposable IBaseDialog contract with SetData and ParamInterestDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IInterestDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamInterestDetails
End Interface
