Imports System.Xml
Imports System.Xml.XPath
''' <summary>
''' Derives from Voucher directly, not from StockJournal, so changes to StockJournal never reach
''' this class.
''' </summary>
<Serializable()> _
Public Class PhysicalStock
    Inherits Voucher
    Implements BELMEVEL.IPhysicalStock 'Physical Stock

#Region "Variables"
    Private mLIST_INVENTORYALLOCATIONS As BELMEVEL.IInventoryAllocations
#End Region

#Region "Properties"
    ''' <summary>
    ''' Read-only: callers change the list's contents but cannot swap the list itself.
    ''' </summary>
    Public ReadOnly Property LIST_INVENTORYALLOCATIONS() As BELMEVEL.IInventoryAllocations Implements BELMEVEL.IPhysicalStock.LIST_INVENTORYALLOCATIONS
        Get
        End Get
    End Property

    ''' <summary>The item lines of the physical stock voucher (each with its batch lines).</summary>
    Public Property InventoryEntryList As ObjectList(Of InventoryAllocation)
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
    Public Overrides Sub Save()
        MyBase.Save()
    End Sub
    ''' <summary>A physical stock entry needs a counted item; the error (ErrorCases name) goes to ErrorMessages.</summary>
    Private Function InternalIsValid() As Boolean
        ErrorMessages = New ArrayList
        If InventoryEntryList Is Nothing OrElse InventoryEntryList.Count = 0 Then ErrorMessages.Add(BELMEVEL.ErrorCases.NoInventoryAllocation.ToString())
        Return ErrorMessages.Count = 0
    End Function
    ''' <summary>The counted lines (inward), each with its godown and batch line.</summary>
    Protected Overrides Function GetStockLinesSQL() As SqlBatch
        For Each ia As InventoryAllocation In InventoryEntryList
            ia.IsDeemedPositive = True
            If ia.List_BatchAllocations.Count = 0 Then
                For Each ba As BatchAllocation In ia.BatchAllocationList
                    ia.List_BatchAllocations.Add(ba)
                Next
            End If
        Next
        Return StockLines.GetSQL(ID, InventoryEntryList)
    End Function
    Protected Overrides Sub LoadStockLines(ByVal vouchersID As Integer)
        InventoryEntryList = New ObjectList(Of InventoryAllocation)
        For Each ia As InventoryAllocation In StockLines.Load(vouchersID)
            For Each ba As BatchAllocation In ia.List_BatchAllocations
                ia.BatchAllocationList.Add(ba)
            Next
            InventoryEntryList.Add(ia)
        Next
    End Sub
    Private Sub StoreCurrencyValues()
    End Sub
#End Region
    ''' <summary>The number of item lines (the index the next one gets).</summary>
    Public Function GetLastInventoryID() As Integer
        Return If(InventoryEntryList Is Nothing, 0, InventoryEntryList.Count)
    End Function
End Class
