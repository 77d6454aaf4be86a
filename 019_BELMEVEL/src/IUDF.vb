''' <summary>
''' One tagged field: a tag name, a description and a value, all strings.
''' </summary>
Public Interface IUDF
#Region "Properties"
    Property _sTagName() As String
    Property Desc() As String
    Property Value() As String
#End Region

End Interface
