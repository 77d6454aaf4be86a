''' <summary>
''' Describes a source of restorable data: fetching it, restoring rows from a table, and clearing
''' entries.
''' </summary>
Public Interface IRestoreData
    Function GetData() As DataSet
    Function Title() As String
    Function Restore(ByVal dtUpdate As DataTable) As Integer
    Sub Clear(ByVal IDs As String)
    Sub ClearAll()
    Function GetGroupedColumns() As List(Of String)
End Interface
