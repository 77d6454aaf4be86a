''' <summary>
''' Disposable dialog contract with a title, a LedgerID and a quit flag, returning an untyped
''' selected item and a query string.
''' </summary>
Public Interface ILedgerAddress
    Inherits IDisposable
    Property FormTitle() As String
    Property LedgerID() As Integer
    Property QuitUnConditionally() As Boolean
    Function ReturnSelectedItem() As Object
    Function ShowDialog() As DialogResult
    Function ReturnQuery() As String
End Interface
