Namespace Global.BELMEVEL.Common
    ''' <summary>Objects carried between the screens as XML text.</summary>
    Public NotInheritable Class SerializationHelpers

        ''' <summary>The object as XML text.</summary>
        Public Shared Function SerialiseObject(ByVal obj As Object) As String
            Using w As New IO.StringWriter
                Dim s As New Xml.Serialization.XmlSerializer(obj.GetType())
                s.Serialize(w, obj)
                Return w.ToString()
            End Using
        End Function

        ''' <summary>The object of type T that SerialiseObject wrote as text.</summary>
        Public Shared Function DeserialiseObject(Of T)(ByVal text As String) As T
            Using r As New IO.StringReader(text)
                Return CType(New Xml.Serialization.XmlSerializer(GetType(T)).Deserialize(r), T)
            End Using
        End Function
    End Class
End Namespace
