' Disposable IBaseDialog contract with SetData, ParamPOSPayment Parameters,
' AutoFillMsrDetailsInGrid and a parameterless FillMsrDetails event.
Imports System
Imports BELMEVEL.Transaction.Common
Imports Microsoft.VisualBasic
Public Interface IPOSPayment
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Sub AutoFillMsrDetailsInGrid()
    Property Parameters() As ParamPOSPayment
    Event FillMsrDetails()
End Interface
