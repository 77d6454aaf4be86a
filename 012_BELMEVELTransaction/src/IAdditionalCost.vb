' Disposable IBaseDialog contract that adds only a SetData method.
Imports BELMEVEL.Transaction.Common

Public Interface IAdditionalCost
    Inherits IBaseDialog, IDisposable
    Sub SetData()
End Interface
