' Disposable IBaseDialog contract exposing only ParamSubstituteItems as Parameters, with no
' SetData.
Imports BELMEVEL.Transaction.Common

Public Interface ISubstituteItems
    Inherits IBaseDialog, IDisposable
    Property Parameters() As ParamSubstituteItems

End Interface
