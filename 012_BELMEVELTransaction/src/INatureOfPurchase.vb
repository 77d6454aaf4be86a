' Disposable IBaseDialog contract with SetData and ParamNatureOfPurchase as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface INatureOfPurchase
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamNatureOfPurchase
End Interface
