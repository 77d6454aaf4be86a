' Disposable IBaseDialog contract adding only SetData, with no parameter property.
Imports BELMEVEL.Transaction.Common

Public Interface ISerialNumber
    Inherits IBaseDialog, IDisposable
    Sub SetData()

End Interface
