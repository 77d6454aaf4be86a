' Wraps a single buyer address string as a serializable child entity, with the tag defaulting to
' BUYERADDRESS.LIST unless the one-argument constructor supplies another.
Imports System.Xml.XPath
Imports BELMEVEL


<Serializable()> _
Public Class BuyerAddress : Inherits BaseChildEntity : Implements IBuyerAddress

#Region "Variables"

    Private sTagName As String = "BUYERADDRESS.LIST"
    Private mBuyerAddress As String

#End Region

#Region "Constructors"

    Public Sub New()
    End Sub

    Public Sub New(ByVal _sTagName As String)
        sTagName = _sTagName
    End Sub

#End Region

#Region "Properties"

    Public Property BuyerAddress As String Implements IBuyerAddress.BuyerAddress
        Get
            Return mBuyerAddress
        End Get
        Set(value As String)
            ' A change is recorded only when the text differs; assigning an empty string over
            ' Nothing counts as no change.
            If mBuyerAddress = value Then Exit Property
            mBuyerAddress = value
            SetLoadedProperty("mBuyerAddress")
        End Set
    End Property

#End Region

#Region "ISave implementation"

    Public Overrides Function GetXML() As String
        Return "Not Implemented"
    End Function

    Public Overrides Function LoadXML(ByVal nav As XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        Return False
    End Function


#End Region

End Class
