' Holds one free-text user description as a child entity. The text is capped at 3999 characters
' when set and is written as a single XML element named by the tag given at construction. On load
' it is read back from a node's text.
Imports System.Xml.XPath
Imports System.Text
Imports System.Xml
Imports BELMEVEL

<Serializable()> Public Class UserDescription
    Inherits BaseChildEntity
    Implements IUserDescription

#Region " Member Variables "

    Private sTagName As String
    Private mUserDescription As String

#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal _sTagName As String)
        MyBase.New()
        sTagName = _sTagName
    End Sub

#End Region

#Region " Properties "

    Public Property UserDescription() As String Implements IUserDescription.UserDescription
        Get
            Return mUserDescription
        End Get
        Set(ByVal value As String)
            ' Nothing is ignored, and a 5000-character text keeps its first 3999 characters and
            ' marks the entity dirty.
            If Not mUserDescription = value AndAlso value IsNot Nothing Then mUserDescription = value.Substring(0, Math.Min(3999, value.Length)) : MarkDirty()
        End Set
    End Property

#End Region

#Region " Overrides "

    Public Overrides Function GetXML() As String
        ' Empty text sets a validation message and returns an empty string instead of an empty
        ' element.
        If String.IsNullOrEmpty(mUserDescription) Then
            MyBase.ValidationErrorEventText = "UserDescription is not found"
            Return ""
        Else
            Dim sb As New StringBuilder

            sb.Append(FormatXMLValue(sTagName, mUserDescription, 0))
            Return sb.ToString()
        End If
    End Function

    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        ' Loaded text bypasses the property, so it is not capped at 3999, and the tag name is not
        ' taken from the node.
        mUserDescription = nav.Value
        ' Clearing the dirty flag keeps a freshly loaded object from looking edited.
        mDirtyFlag = False
        Return MyBase.LoadXML(nav, nsmgr)
    End Function
#End Region

End Class
