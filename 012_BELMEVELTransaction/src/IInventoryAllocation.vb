' Disposable IBaseDialog contract with SetData and ParamInventoryAllocation as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IInventoryAllocation
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Property Parameters() As ParamInventoryAllocation
End Interface
