''' <summary>
''' Typed collection of IUDF items with list, description and tag-name settings. GetXML returns the
''' collection as XML text.
''' </summary>
Public Interface IUDFList
    Inherits IGenericCollection(Of IUDF)


#Region "Methods"
    Property ISLIST() As Boolean
    Property ShowDescription() As Boolean
    Property TagName() As String

#End Region
    Function GetXML() As String
End Interface
