''' <summary>
''' Has the same members as ILedgerList: a title, a quit flag, ShowDialog, an untyped selected item
''' and query text.
''' </summary>
Public Interface IStockItemList
    Inherits IDisposable
    Property FormTitle() As String
    Property QuitUnConditionally() As Boolean
    Function ReturnSelectedItem() As Object
    Function ShowDialog() As DialogResult
    Function ReturnQuery() As String
End Interface
