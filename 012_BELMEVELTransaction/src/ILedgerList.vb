''' <summary>
''' Has the same members as ILedgerAddress except LedgerID: a title, a quit flag, ShowDialog, an
''' untyped selection and query text.
''' </summary>
Public Interface ILedgerList
    Inherits IDisposable
    Property FormTitle() As String
    Property QuitUnConditionally() As Boolean
    Function ReturnSelectedItem() As Object
    Function ShowDialog() As DialogResult
    Function ReturnQuery() As String
End Interface
