''' <summary>
''' Loads and saves itself by table and field name, and maps itself to and from XML text.
''' </summary>
Public Interface ILiveObject
	Inherits IBaseObject

	Sub Load(ByVal strTableName As String, ByVal strFieldName As String)
	Sub Save(ByVal strTableName As String, ByVal strFieldName As String)
	Function MapObjectToXML() As String
	Sub MapXMLToObject(ByVal str As String)

End Interface
