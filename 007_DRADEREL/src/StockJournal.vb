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
    Implements IGodownInfo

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
    ''' <summary>The item lines of the journal, keyed by their Code.</summary>
    Public ReadOnly Property InventoryAllocations As New InventoryAllocationList
    ''' <summary>The voucher classes of the journal's voucher type (Nothing: none).</summary>
    Public Property VoucherClassList As ObjectList(Of VoucherClassInfo)
    ''' <summary>The godown the whole journal is entered for (Nothing: none chosen).</summary>
    Public Property Godown As Godown Implements IGodownInfo.Godown
    ''' <summary>The projects (source and destination) of the journal.</summary>
    Public ReadOnly Property Project As New ProjectInfo
    ''' <summary>The total amount of the consumption (source) side.</summary>
    Public Property DrTotal As Decimal
    ''' <summary>The total amount of the production (destination) side.</summary>
    Public Property CrTotal As Decimal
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
        Return InternalIsValid()
    End Function
    ''' <summary>The journal's amount is the total of its destination (inward) lines.</summary>
    Public Overrides Sub Save()
        Amount = InventoryAllocations.Where(Function(ia) ia.IsDeemedPositive).Sum(Function(ia) ia.Amount)
        MyBase.Save()
    End Sub
    ''' <summary>A journal needs an item line; the error (ErrorCases name) goes to ErrorMessages.</summary>
    Private Function InternalIsValid() As Boolean
        ErrorMessages = New ArrayList
        If InventoryAllocations.Count = 0 Then ErrorMessages.Add(BELMEVEL.ErrorCases.NoInventoryAllocation.ToString())
        Return ErrorMessages.Count = 0
    End Function
    ''' <summary>The item lines of both sides, in their order.</summary>
    Protected Overrides Function GetStockLinesSQL() As SqlBatch
        Return StockLines.GetSQL(ID, InventoryAllocations)
    End Function
    Protected Overrides Sub LoadStockLines(ByVal vouchersID As Integer)
        InventoryAllocations.AddRange(StockLines.Load(vouchersID))
    End Sub
    Private Sub StoreCurrencyValues()
    End Sub
#End Region
    ''' <summary>Drops the journal's item lines and totals (an unsaved journal being closed or re-entered).</summary>
    Public Overrides Sub Cleanup()
        MyBase.Cleanup()
        InventoryAllocations.Clear()
        DrTotal = 0
        CrTotal = 0
    End Sub
End Class
