' Disposable IBaseDialog contract with SetData and ParamDescription as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IDescription
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamDescription

End Interface
