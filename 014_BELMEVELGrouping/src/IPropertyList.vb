''' <summary>
''' A data source of the Engine: List holds its rows (DataRowView) for filtering.
''' </summary>
Public Interface IPropertyList
    ReadOnly Property List() As IList
End Interface
