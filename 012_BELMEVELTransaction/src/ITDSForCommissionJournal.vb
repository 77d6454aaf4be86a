' Disposable IBaseDialog contract with SetData and ParamTDSForCommissionJournal as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface ITDSForCommissionJournal
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamTDSForCommissionJournal
End Interface
