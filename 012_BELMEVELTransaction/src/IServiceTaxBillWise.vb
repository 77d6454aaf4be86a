' Disposable IBaseDialog contract with SetData and ParamServiceTaxBillWise as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IServiceTaxBillWise
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamServiceTaxBillWise
End Interface
