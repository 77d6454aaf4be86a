' Disposable IBaseDialog contract with SetData and ParamItemAttributes as Parameters.
Imports BELMEVEL.Transaction.Common

Public Interface IItemAttributesEntry
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As ParamItemAttributes
End Interface
