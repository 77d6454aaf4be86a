Imports BELMEVEL
''' <summary>
''' One address line, written as a single element named by the constructor's tag.
''' </summary>
<Serializable()> Public Class Address
    Inherits BaseChildEntity
    Implements IAddress

    Private sTagName As String

#Region "Constructor"

    Public Sub New()

    End Sub

    Public Sub New(ByVal _sTagName As String)
        sTagName = _sTagName
    End Sub
#End Region

#Region "Implementation of iAddress"

    Private mValue As String
    Public Property Value() As String Implements IAddress.Value
        Get
            Return mValue
        End Get
        Set(ByVal Value As String)
            mValue = Value
        End Set
    End Property

    Public Overrides Function GetXML() As String
        ' Value goes in as element text with XML special characters escaped. A Nothing Value gives
        ' an empty element, e.g. <City></City>.
        Return "<" & sTagName & ">" & Encode(Value) & "</" & sTagName & ">"
    End Function

    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, _
                    ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean

    End Function
#End Region

End Class
