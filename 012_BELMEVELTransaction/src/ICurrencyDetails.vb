' Disposable IBaseDialog contract carrying ParamCurrencyNew through Parameters, plus SetData.
Imports System
Imports BELMEVEL.Transaction.Common
Imports Microsoft.VisualBasic

Public Interface ICurrencyDetails
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Property Parameters() As ParamCurrencyNew
End Interface
