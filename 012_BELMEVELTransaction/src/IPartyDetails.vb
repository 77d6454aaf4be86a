' Disposable IBaseDialog contract with SetData, Close and a nested delegate type.
Imports BELMEVEL.Transaction.Common

Public Interface IPartyDetails
    Inherits IDisposable, IBaseDialog
    Sub SetData()
    Sub Close()
    ''' <summary>
    ''' Count is ByRef, so a handler can hand a count back to the caller.
    ''' </summary>
    Delegate Sub AutoFillItemDetailsEventHandler(ByVal mVoucherID As Integer, ByVal IsAutoFill As Boolean, ByRef Count As Integer, ByVal TrackNo As String, ByVal FillFrom As String, ByVal bIsMoreThanOne As Boolean)
End Interface
