' Disposable IBaseDialog contract with SetData and ParamFBTDetails as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IFBTDetails
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamFBTDetails

End Interface
