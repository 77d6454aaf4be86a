Imports System.Xml
Imports System.Xml.XPath
''' <summary>
''' Serializable covers the whole object graph, so every field type held here, including both
''' allocation lists, must itself be serializable or serializing a voucher fails at run time.
''' </summary>
<Serializable()> _
Public Class InvoiceVoucher
    Inherits Voucher
    Implements BELMEVEL.IInvoiceVoucher 'Invoice Voucher

#Region "Variables"
    ''' <summary>
    ''' Typed to the interface, so any implementation of BELMEVEL.IAccountingAllocations can be held
    ''' here.
    ''' </summary>
    Private mLIST_ACCOUNTINGALLOCATIONS As BELMEVEL.IAccountingAllocations
    Private mLIST_INVENTORYALLOCATIONS As BELMEVEL.IInventoryAllocations
#End Region

#Region "Properties"

    ''' <summary>How the receipt or invoice refers to its bills (new reference, advance, on account ...).</summary>
    Public Property RefType As Integer
    ''' <summary>The bank or cash ledger a receipt's cheque is drawn on.</summary>
    Public Property ChequeLedgerID As Integer

    ''' <summary>The voucher's item lines (one per inventory allocation); RefNumber is left empty.</summary>
    Public ReadOnly Property Items() As List(Of Item)
        Get
            Dim list As New List(Of Item)
            If mLIST_INVENTORYALLOCATIONS IsNot Nothing Then
                For Each a As BELMEVEL.IInventoryAllocation In mLIST_INVENTORYALLOCATIONS
                    list.Add(New Item With {.StockItemID = a.StockItemID, .StockItemName = a.StockItemName})
                Next
            End If
            Return list
        End Get
    End Property

    ''' <summary>
    ''' Read-only: callers can change the list's contents but cannot replace the list itself.
    ''' </summary>
    Public ReadOnly Property LIST_ACCOUNTINGALLOCATIONS() As BELMEVEL.IAccountingAllocations Implements BELMEVEL.IInvoiceVoucher.LIST_ACCOUNTINGALLOCATIONS
        Get
            Return GetAccountingAllocations()
        End Get
    End Property
    Public ReadOnly Property LIST_INVENTORYALLOCATIONS() As BELMEVEL.IInventoryAllocations Implements BELMEVEL.IInvoiceVoucher.LIST_INVENTORYALLOCATIONS
        Get
        End Get
    End Property

    Public Property BasePartyName() As String Implements BELMEVEL.IInvoiceVoucher.BasePartyName
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property Buyer() As String Implements BELMEVEL.IInvoiceVoucher.Buyer
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property BuyerAddress() As String Implements BELMEVEL.IInvoiceVoucher.BuyerAddress
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    ''' <summary>
    ''' Declared as String by BELMEVEL.IInvoiceVoucher, so retyping it to Date would break every
    ''' implementer and caller of that interface.
    ''' </summary>
    Public Property DateTimeofInvoice() As String Implements BELMEVEL.IInvoiceVoucher.DateTimeofInvoice
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property DateTimeofRemoval() As String Implements BELMEVEL.IInvoiceVoucher.DateTimeofRemoval
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property DestinationCountry() As String Implements BELMEVEL.IInvoiceVoucher.DestinationCountry
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property DueDateOfPymt() As String Implements BELMEVEL.IInvoiceVoucher.DueDateOfPymt
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property FinalDestination() As String Implements BELMEVEL.IInvoiceVoucher.FinalDestination
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public ReadOnly Property List_ADDRESS() As BELMEVEL.IAddresses Implements BELMEVEL.IInvoiceVoucher.List_ADDRESS
        Get
        End Get
    End Property
    Public ReadOnly Property List_BUYERADDRESS() As BELMEVEL.IBuyerAddresses Implements BELMEVEL.IInvoiceVoucher.List_BUYERADDRESS
        Get
        End Get
    End Property
    Public ReadOnly Property List_INVOICEDELNOTES() As BELMEVEL.IInvoiceDelNotes Implements BELMEVEL.IInvoiceVoucher.List_INVOICEDELNOTES
        Get
        End Get
    End Property
    Public ReadOnly Property List_INVOICEORDERLIST() As BELMEVEL.IInvoiceOrderLists Implements BELMEVEL.IInvoiceVoucher.List_INVOICEORDERLIST
        Get
        End Get
    End Property
    Public ReadOnly Property List_ORDERTERMS() As BELMEVEL.IOrderTerms Implements BELMEVEL.IInvoiceVoucher.List_ORDERTERMS
        Get
        End Get
    End Property
    Public ReadOnly Property LISTS_UDF() As BELMEVEL.IUDFLists Implements BELMEVEL.IInvoiceVoucher.LISTS_UDF
        Get
        End Get
    End Property
    Public Property OrderRef() As String Implements BELMEVEL.IInvoiceVoucher.OrderRef
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property PartyLedgerName() As String Implements BELMEVEL.IInvoiceVoucher.PartyLedgerName
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property PlaceOfReceipt() As String Implements BELMEVEL.IInvoiceVoucher.PlaceOfReceipt
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property PortOfDischarge() As String Implements BELMEVEL.IInvoiceVoucher.PortOfDischarge
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property PortOfLoading() As String Implements BELMEVEL.IInvoiceVoucher.PortOfLoading
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property SerialNumInPla() As String Implements BELMEVEL.IInvoiceVoucher.SerialNumInPla
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property ShipDocumentNo() As String Implements BELMEVEL.IInvoiceVoucher.ShipDocumentNo
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property ShippedBy() As String Implements BELMEVEL.IInvoiceVoucher.ShippedBy
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property ShipVesselNo() As String Implements BELMEVEL.IInvoiceVoucher.ShipVesselNo
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
    Public Property STNo() As String Implements BELMEVEL.IInvoiceVoucher.STNo
        Get
        End Get
        Set(ByVal Value As String)
        End Set
    End Property
#End Region

#Region "Methods"

    ''' <summary>
    ''' The signature must stay identical to the Voucher declaration or the override no longer
    ''' compiles.
    ''' </summary>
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
    ''' <summary>
    ''' As an override, a call through a Voucher-typed reference lands here, not in the base.
    ''' The invoice's amount is its debit total.
    ''' </summary>
    Public Overrides Sub Save()
        Amount = GetTotalAmount()
        MyBase.Save()
    End Sub

    ''' <summary>
    ''' Not bound to BELMEVEL.IInvoiceVoucher, so callers holding only the interface cannot reach this;
    ''' they need an InvoiceVoucher reference.
    ''' </summary>
    Public Function GetTotalAmount() As Decimal
        Return LIST_ACCOUNTINGALLOCATIONS.TotalAmount(True)
    End Function
    Public Function GetCommissionCalculationMethod() As Integer

    End Function
    Public Function IsOverrideCommission() As Boolean

    End Function
    ''' <summary>
    ''' Private, so subclasses cannot reach it, and the same-named methods in PhysicalStock and
    ''' StockJournal are separate copies that must be changed one by one.
    ''' </summary>
    ''' <summary>
    ''' An invoice needs two ledgers at least, and its debits must equal its credits; the error
    ''' (ErrorCases name) goes to ErrorMessages.
    ''' </summary>
    Private Function InternalIsValid() As Boolean
        ErrorMessages = New ArrayList
        If LIST_ACCOUNTINGALLOCATIONS.Count < 2 Then
            ErrorMessages.Add(BELMEVEL.ErrorCases.AtleastTwoLedgersShouldExistInAnEntry.ToString())
        ElseIf LIST_ACCOUNTINGALLOCATIONS.TotalAmount(True) <> LIST_ACCOUNTINGALLOCATIONS.TotalAmount(False) Then
            ErrorMessages.Add(BELMEVEL.ErrorCases.VoucherTotalsDoNotMatch.ToString())
        End If
        Return ErrorMessages.Count = 0
    End Function
    Private Sub StoreCurrencyValues()
    End Sub
    Private Sub FillAdditionalData()
    End Sub
    ''' <summary>
    ''' Takes the concrete AccountingAllocation class, not an interface, so an allocation of any
    ''' other type cannot be passed.
    ''' </summary>
    Private Sub FillExciseAmountusingAppropriateByQty(ByVal AA As AccountingAllocation)
    End Sub
    Private Sub FillExciseAmountusingAppropriateByValue(ByVal AA As AccountingAllocation)
    End Sub
    Private Function GetConvertedTotalAmount(ByVal FxAmount As Decimal) As Decimal

    End Function
    ''' <summary>
    ''' Takes the concrete InventoryAllocations class while the field is typed
    ''' BELMEVEL.IInventoryAllocations, so passing the field needs a conversion that fails at run time if
    ''' it holds another implementation.
    ''' </summary>
    Private Function GetTotalQty(ByVal IAL As InventoryAllocations) As Decimal

    End Function
    Private Sub GetTotalCommissionAmount(ByVal IsMultiCurrency As Boolean)
    End Sub
#End Region

End Class
