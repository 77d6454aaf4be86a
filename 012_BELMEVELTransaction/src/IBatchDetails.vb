' Disposable IBaseDialog contract adding a single SetData method, with no Parameters property.
Imports BELMEVEL.Transaction.Common

Public Interface IBatchDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
End Interface
