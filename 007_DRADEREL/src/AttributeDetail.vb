' Holds one child entry made of a quantity, a rate and a dictionary of named string attributes,
' and writes it as XML under an element name fixed when it is constructed. GetXmlNonInventory
' gives the same text as GetXML, and LoadXML reports success without reading any input.
Imports BELMEVEL
<Serializable()> Public Class AttributeDetail
    Inherits BaseChildEntity
    Implements IAttributeDetail

#Region "Members"

    ''' <summary>
    ''' Set only by the constructor that takes a tag name; the parameterless constructor leaves it
    ''' Nothing.
    ''' </summary>
    Private sTagName As String

#End Region


#Region "Constructor"

    Public Sub New()

    End Sub

    Public Sub New(ByVal tagName As String)
        sTagName = tagName
    End Sub

#End Region

#Region "Implementation of IAttributeDetail"

    Private mQuantity As Decimal
    Public Property Quantity() As Decimal Implements IAttributeDetail.Quantity
        Get

            Return mQuantity

        End Get
        Set(ByVal value As Decimal)

            mQuantity = value

        End Set
    End Property

    Private mRateOfMRP As Decimal
    Public Property RateOfMRP() As Decimal Implements IAttributeDetail.RateOfMRP
        Get

            Return mRateOfMRP

        End Get
        Set(ByVal Value As Decimal)

            mRateOfMRP = Value

        End Set
    End Property

    ''' <summary>
    ''' The class never creates this dictionary, so it stays Nothing until the Attributes setter is
    ''' called. The setter keeps the caller's dictionary object itself, so later changes made by the
    ''' caller show up here.
    ''' </summary>
    Private mAttributes As Dictionary(Of String, String)
    Public Property Attributes() As Dictionary(Of String, String) Implements IAttributeDetail.Attributes
        Get

            Return mAttributes

        End Get
        Set(ByVal Value As Dictionary(Of String, String))

            mAttributes = Value

        End Set
    End Property

#End Region

#Region "IBaseEntity Implementation"

    Friend Sub InternalSave(ByVal BatchID As Integer, ByVal StockItemID As Integer)

    End Sub

    Private Sub SaveItemAttributes(ByVal BatchID As Integer, ByVal StockItemID As Integer)

    End Sub
#End Region

#Region "IValidation Implementation"

    Public Overrides Function IsValid() As Boolean

    End Function

#End Region

#Region "Internal Functions"

    Friend Function GetSQL() As String

    End Function

    Private Function SaveItemAttributesInSQL() As String

    End Function


#End Region

#Region " Overriding BaseChildEntity "
    Public Overrides Function GetXML() As String

    End Function

    Public Overrides Function LoadXML(ByVal nav As System.Xml.XPath.XPathNavigator, ByVal nsmgr As System.Xml.XmlNamespaceManager) As Boolean
        ' Returns True without reading nav or nsmgr, so loading never changes any property.
        Return True
    End Function

#End Region

    Public Shared Operator =(ByVal V1 As AttributeDetail, ByVal V2 As AttributeDetail) As Boolean

    End Operator

    Public Shared Operator <>(ByVal V1 As AttributeDetail, ByVal V2 As AttributeDetail) As Boolean

    End Operator


    ''' <summary>
    ''' The attribute written outside an inventory line.
    ''' </summary>
    Friend Function GetXmlNonInventory() As String
        ' Shares GetXML's output, so any change to GetXML changes this result as well.
        Return GetXML()
    End Function

End Class
