' Disposable IBaseDialog contract with SetData and ParamItemAllocation as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IItemAllocation
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Property Parameters() As ParamItemAllocation
End Interface
