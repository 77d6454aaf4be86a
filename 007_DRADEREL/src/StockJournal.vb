Imports System.Xml
Imports System.Xml.XPath

''' <summary>
''' ManufacturingJournal derives from this class, so every change here reaches it. Serializable is
''' not inherited, which is why the subclass carries its own attribute.
''' </summary>
<Serializable()> _
Public Class StockJournal
    Inherits Voucher
    Implements BELMEVEL.IStockJournal 'Stock Journal

#Region "Variables"
    Private mLIST_INVENTORYALLOCATIONS As BELMEVEL.IInventoryAllocations
#End Region

#Region "Properties"
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so the different casing from
    ''' List_InventoryAllocations does not affect the binding.
    ''' </summary>
    Public ReadOnly Property LIST_INVENTORYALLOCATIONS() As BELMEVEL.IInventoryAllocations Implements BELMEVEL.IStockJournal.List_InventoryAllocations
        Get
        End Get
    End Property

    Public Property ClassName() As String Implements BELMEVEL.IStockJournal.ClassName
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property Destination() As String Implements BELMEVEL.IStockJournal.Destination
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    ''' <summary>
    ''' Shadows hides the base Voucher member: a call through a Voucher-typed variable reaches the
    ''' base one, while one through StockJournal or BELMEVEL.IStockJournal reaches this one.
    ''' </summary>
    Public Shadows Property Reference() As String Implements BELMEVEL.IStockJournal.Reference
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
#End Region

#Region "Methods"

    Protected Overrides Function GetUDFAndOtherTags() As String

    End Function

    ''' <summary>Method to process XML Nodes and load data</summary>
    ''' <param name="nav">XPathNavigator</param>
    ''' <param name="nsmgr">XmlNamespaceManager</param>
    ''' <returns>Boolean (True/False)</returns>
    Public Overrides Function LoadXML(ByVal nav As XPathNavigator, ByVal nsmgr As XmlNamespaceManager) As Boolean

    End Function
    ''' <summary>Perform Validation</summary>
    Public Overrides Function IsValid() As Boolean

    End Function
    Public Overrides Sub Save()

    End Sub
    Private Function InternalIsValid() As Boolean

    End Function
    Private Sub StoreCurrencyValues()
    End Sub
#End Region

End Class
