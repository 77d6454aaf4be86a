' Disposable IBaseDialog contract with SetData and ParamInterestForBillWiseBreakup as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IInterestForBillWiseBreakup
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamInterestForBillWiseBreakup
End Interface
