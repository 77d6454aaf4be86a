' Wraps one order-terms string, written to and read from the OrderTerms attribute of a
' self-closing XML element whose tag defaults to "oterm". Unlike the invoice child classes, it has
' no save or SQL code.
Imports System.Text
Imports System.Xml.XPath
Imports System.Xml
Imports BELMEVEL
Imports TPPIAPI

<System.Serializable()> _
Public Class OrderTerm
    Inherits BaseChildEntity
    Implements BELMEVEL.IOrderTerm

    Private sTagName As String
    Private mOrderTerms As String
    Public Sub New()
        Me.New("oterm")
    End Sub
    ''' <summary>
    ''' The tag changes only the element name that GetXML writes. LoadXML reads OrderTerms from
    ''' whatever node it is given, whatever that node's name.
    ''' </summary>
    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub
    Public Property OrderTerms() As String Implements BELMEVEL.IOrderTerm.OrderTerms
        Get
            Return mOrderTerms
        End Get
        Set(ByVal Value As String)
            mOrderTerms = Value
        End Set
    End Property

#Region " Serialization "
    Public Overloads Overrides Function GetXML() As String
        Dim s As New StringBuilder
        s.Append("<")
        s.Append(sTagName)
        s.Append(" OrderTerms=" & Me.Quote(Me.Encode(mOrderTerms)))
        s.Append(" />")
        Return s.ToString
    End Function
    Public Overloads Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        mOrderTerms = GetAttribute(nav, "OrderTerms")
        Return True
    End Function
#End Region

End Class
