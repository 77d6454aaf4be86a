''' <summary>
''' A grid data source that can hand out the list of values (key, text) of one of its properties.
''' </summary>
Public Interface IDataSource
    Function GetValues(ByVal propName As String) As System.Collections.Generic.Dictionary(Of String, String)
End Interface
