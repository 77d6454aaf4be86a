' Disposable IBaseDialog contract with SetData and ParamVatTaxClass as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IVatTaxClass
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamVatTaxClass

End Interface
