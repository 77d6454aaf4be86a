' Adds table-and-field persistence on top of BaseObject's XML: subclasses supply the mapping
' between their state and an XML string, and Save and Load pass that string to SaveConfiguration
' and LoadConfiguration. An empty string skips the write on Save and leaves the object unchanged
' on Load.
Option Explicit On 
Option Strict On
<System.Serializable()> _
Public MustInherit Class LiveObject : Inherits BaseObject : Implements ILiveObject
    Public MustOverride Sub MapXMLToObject(ByVal str As String) Implements ILiveObject.MapXMLToObject
    Public MustOverride Function MapObjectToXML() As String Implements ILiveObject.MapObjectToXML

    Public Sub Save(ByVal strTableName As String, ByVal strFieldName As String) Implements ILiveObject.Save
        Dim strXML As String
        strXML = MapObjectToXML()
        If Not strXML = String.Empty Then
            Call SaveConfiguration(strTableName, strFieldName, strXML)
        End If
    End Sub
    Public Sub Load(ByVal strTableName As String, ByVal strFieldName As String) Implements ILiveObject.Load
        Dim strXML As String
        strXML = LoadConfiguration(strTableName, strFieldName)
        If Not strXML = String.Empty Then
            MapXMLToObject(strXML)
        End If
    End Sub

End Class
