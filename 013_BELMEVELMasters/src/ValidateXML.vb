Imports System.Xml
Imports System.Xml.Schema
''' <summary>
''' This class keeps m_Success as instance state, so calls that share an instance share it.
''' </summary>
<Serializable()> Public Class ValidateXML
    Dim m_Success As Boolean
    ''' <summary>
    ''' Validates the XML supplied
    ''' </summary>
    ''' <param name="xml">A valid XML string that contains the containing reference to the schema</param>
    ''' <param name="schemaResourceName">The name of the embedded resource that represents the xsd schema file.
    ''' </param>
    Public Function Validate(ByVal xml As String, ByVal schemaResourceName As String) As Boolean


    End Function

    ''' <summary>
    ''' Shows Error when an error occurs during validation
    ''' </summary>
    Private Sub ValidationCallBack(ByVal sender As Object, ByVal args As ValidationEventArgs)

    End Sub

End Class
