Imports System.IO
Imports System.Xml.Serialization
Namespace Library
    Public Class Serialization
        Public Sub Serialize(ByVal obj As Object, ByVal fileName As String)
            ' FileMode.Create overwrites any existing file of that name.
            Using stream As New FileStream(fileName, FileMode.Create)
                Dim serializer As New XmlSerializer(obj.GetType())
                serializer.Serialize(stream, obj)
            End Using
        End Sub
        ''' <summary>
        ''' StringWriter reports UTF-16, so the XML declaration says encoding="utf-16". SerializeXML
        ''' produces identical output.
        ''' </summary>
        Public Function Serialize(ByVal obj As Object) As String
            Using writer = New StringWriter()
                Dim serializer As New XmlSerializer(obj.GetType())
                serializer.Serialize(writer, obj)
                Return writer.ToString
            End Using
        End Function
        Public Function SerializeXML(ByVal obj As Object) As String
            Using writer = New StringWriter()
                Dim serializer As New XmlSerializer(obj.GetType())
                serializer.Serialize(writer, obj)
                Return writer.ToString
            End Using
        End Function
        ''' <summary>
        ''' The serializer is bound to the type that was written, the loaded class named by the
        ''' root element (see RootType). DeserializeXMLString takes the type explicitly.
        ''' </summary>
        Public Function Deserialize(ByVal fileName As String) As Object
            Dim result As Object

            ' FileMode.Open throws if the file does not exist.
            Using stream As New FileStream(fileName, FileMode.Open)
                Dim content As Xml.XmlReader = Xml.XmlReader.Create(stream)
                Dim deserializer As New XmlSerializer(RootType(content))
                result = deserializer.Deserialize(content)
            End Using
            Return result
        End Function
        Public Function DeserializeString(ByVal s As String) As Object
            Dim result As Object

            Using reader As TextReader = New StringReader(s)
                Dim content As Xml.XmlReader = Xml.XmlReader.Create(reader)
                Dim deserializer As New XmlSerializer(RootType(content))
                result = deserializer.Deserialize(content)
            End Using

            Return result
        End Function
        ''' <summary>
        ''' The public class that Serialize wrote at the reader's root: the one of the root
        ''' element's name, among the loaded assemblies, whose serializer reads that root.
        ''' </summary>
        Private Shared Function RootType(ByVal content As Xml.XmlReader) As Type
            content.MoveToContent()
            For Each a As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If a.IsDynamic Then Continue For
                For Each t As Type In a.GetExportedTypes()
                    ' A class of that name that XmlSerializer cannot take is passed over.
                    If t.Name = content.LocalName Then
                        Try
                            If New XmlSerializer(t).CanDeserialize(content) Then Return t
                        Catch ex As InvalidOperationException
                        End Try
                    End If
                Next
            Next
            Return GetType(Object)
        End Function
        ''' <summary>
        ''' t must match the root type of the XML, or Deserialize throws InvalidOperationException.
        ''' </summary>
        Public Function DeserializeXMLString(ByVal s As String, ByVal t As Type) As Object
            Dim result As Object

            Dim xSer As XmlSerializer = New XmlSerializer(t)
            Using reader As TextReader = New StringReader(s)
                result = xSer.Deserialize(reader)
            End Using

            Return result
        End Function
    End Class
End Namespace
