''' <summary>
''' A data source of the Engine: GetValue gives the record kept for a row (a DataRowView, which
''' Engine.GetValue reads fields from).
''' </summary>
Public Interface IProperty
    Function GetValue(ByVal row As Object) As Object
End Interface
