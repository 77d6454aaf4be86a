' Disposable IBaseDialog contract pairing SetData with ParamExciseDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IExciseDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamExciseDetails

End Interface
