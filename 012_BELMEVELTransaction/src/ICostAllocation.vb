' Disposable IBaseDialog contract with only SetData added, and no parameter property.
Imports BELMEVEL.Transaction.Common

Public Interface ICostAllocation
    Inherits IDisposable, IBaseDialog
    Sub SetData()
End Interface
