' Disposable IBaseDialog contract with SetData and ParamBillwiseDetails as its Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IBillWise
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamBillwiseDetails
End Interface
