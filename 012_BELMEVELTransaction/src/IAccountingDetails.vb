' Disposable IBaseDialog contract adding SetData and ParamAccountingDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IAccountingDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamAccountingDetails
End Interface
