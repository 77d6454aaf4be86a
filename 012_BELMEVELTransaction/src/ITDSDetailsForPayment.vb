' Disposable IBaseDialog contract with SetData and ParamTDSDetailsForPayament as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface ITDSDetailsForPayment
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamTDSDetailsForPayament
End Interface
