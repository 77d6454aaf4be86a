' IRecallObject is a disposable modal dialog that raises FillHoldData with an invoice voucher and
' a string key. IOptions returns its options untyped.
Imports DRADEREL
Imports BELMEVEL.Transaction.Common

Public Interface IRecallObject
    Inherits IDisposable
    Event FillHoldData(ByVal inv As DRADEREL.InvoiceVoucher, ByVal key As String)
    Function ShowDialog() As System.Windows.Forms.DialogResult
    Property Parameters() As RecallObjectParameters
End Interface
Public Interface IOptions
    Function GetOptions() As Object
End Interface
