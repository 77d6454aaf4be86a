' Disposable IBaseDialog contract with SetData and RecurrParameters as Parameters.
Imports System
Imports BELMEVEL.Transaction.Common
Imports Microsoft.VisualBasic

Public Interface IRecurrEntry
    Inherits IBaseDialog, IDisposable
    Sub SetData()
    Property Parameters() As RecurrParameters
End Interface
