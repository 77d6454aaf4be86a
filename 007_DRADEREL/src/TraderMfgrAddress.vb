' Wraps one address string as a child entity that writes itself as a single escaped XML element
' and reads itself back from one. The tag name comes from the constructor or, on load, from the
' node's name. The text is capped at 99 characters when set, when written and when loaded.
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL

<Serializable()> Public Class TraderMfgrAddress
    Inherits BaseChildEntity
    Implements ITraderMfgrAddress

#Region " Member Variables "

    Private TagName As String
    Private mAddress As String

#End Region

#Region " Constructor(s) "

    Public Sub New()

    End Sub

    Public Sub New(ByVal sTagName As String)

        TagName = sTagName

    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Contains the latest Value for the TraderMfgrAddress object
    ''' </summary>
    ''' <value>Value is a string containing the Value for TraderMfgrAddress object</value>
    ''' <returns>String</returns>
    Public Property Value() As String Implements ITraderMfgrAddress.Value
        Get
            Return mAddress
        End Get
        Set(ByVal address As String)
            ' Nothing is ignored. Because this is a single-line If, both the assignment and
            ' MarkDirty run only when the value changes. A 150-character address keeps its first
            ' 99 characters.
            If mAddress <> address AndAlso address IsNot Nothing Then _
            mAddress = address.Substring(0, Math.Min(99, address.Length)) : MarkDirty()
        End Set
    End Property

#End Region

#Region " Overrides "

    Public Overrides Function GetXML() As String
        ' A Nothing or empty address writes nothing at all, not even an empty element.
        If mAddress Is Nothing OrElse mAddress.Length <= 0 Then Return ""

        ' SecurityElement.Escape turns <, >, &, quotes and apostrophes into entities, so the
        ' address text cannot break the element.
        Return "<" & TagName & ">" & System.Security.SecurityElement.Escape(mAddress.Substring(0, Math.Min(99, mAddress.Length))) & "</" & TagName & ">"

    End Function

    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        TagName = nav.Name

        Dim strVal As String = nav.Value

        ' An empty node returns False before the base load runs, which leaves any earlier address
        ' in place.
        If strVal.Length <= 0 Then Return False

        ' The field is assigned directly, so loading does not call MarkDirty.
        mAddress = strVal.Substring(0, Math.Min(99, strVal.Length))

        Return MyBase.LoadXML(nav, nsmgr)

    End Function

#End Region

End Class
