' Serializable class offering GetXML to produce XML text and LoadXML, which reads from a file path
' and reports success as a Boolean.
Imports System.Xml.Serialization
Imports System.Data.SqlClient
Imports BELMEVEL.Data
<Serializable()> Public Class TaxClassifications

    Public Function GetXML() As String

    End Function
    Public Function LoadXML(ByVal XMLPath As String) As Boolean

    End Function
End Class
