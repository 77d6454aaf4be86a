' Disposable IBaseDialog contract with SetData and ParamFBTCategory as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IFBTCategory
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamFBTCategory
End Interface
