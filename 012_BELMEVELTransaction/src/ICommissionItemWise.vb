' Disposable IBaseDialog contract; its parameter property is named Param and holds
' ParamCommissions.
Imports System
Imports BELMEVEL.Transaction.Common

Public Interface ICommissionItemWise
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Property Param() As ParamCommissions
End Interface
