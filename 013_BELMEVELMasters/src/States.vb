' Serializable class whose single method, GetXML, returns its data as XML text.
Imports System.Data.SqlClient
Imports BELMEVEL.Data
Imports BELMEVEL.Utility.Common

<Serializable()> Public Class States
    Public Function GetXML() As String

    End Function
End Class
