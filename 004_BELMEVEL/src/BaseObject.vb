' Round-trips derived objects through XML with an XmlSerializer built for the runtime type:
' ToString writes the whole instance as an XML string, and LoadXML parses such a string into a new
' object of that type instead of filling this one.
Option Explicit On 
Option Strict On

Imports System.Xml
Imports System.IO
Imports System.Xml.Serialization

<System.Serializable()> _
Public MustInherit Class BaseObject : Implements IBaseObject
    Public Function LoadXML(ByVal xml As String) As Object Implements IBaseObject.LoadXML
        Dim rxml As System.IO.StringReader
        rxml = New System.IO.StringReader(xml)
        Dim serializer As New System.Xml.Serialization.XmlSerializer(Me.GetType())

        Return serializer.Deserialize(rxml)
    End Function
    Public Overrides Function ToString() As String Implements IBaseObject.ToString
        Dim serializer As New System.Xml.Serialization.XmlSerializer(Me.GetType())

        Dim wXml As New System.IO.StringWriter()
        serializer.Serialize(wXml, Me)
        Return wXml.ToString()
    End Function

End Class
