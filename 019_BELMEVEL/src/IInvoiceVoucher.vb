''' <summary>
''' Extends IVoucher with invoice data: read-only lists for addresses, buyer address, accounting and
''' inventory allocations, delivery notes, order lists, order terms and user-defined fields, plus
''' settable buyer, shipping and dispatch Strings. The list references can't be replaced through
''' this interface, so callers reach their contents through the returned objects.
''' </summary>
Public Interface IInvoiceVoucher
    Inherits IVoucher

#Region "Properties"

#Region "Connections"

    ReadOnly Property List_ADDRESS() As IAddresses
    ReadOnly Property List_BUYERADDRESS() As IBuyerAddresses
    ReadOnly Property LIST_ACCOUNTINGALLOCATIONS() As IAccountingAllocations
    ReadOnly Property List_INVOICEDELNOTES() As IInvoiceDelNotes
    ReadOnly Property List_INVOICEORDERLIST() As IInvoiceOrderLists
    ReadOnly Property List_ORDERTERMS() As IOrderTerms
    ReadOnly Property LIST_INVENTORYALLOCATIONS() As IInventoryAllocations
    ReadOnly Property LISTS_UDF() As IUDFLists

#End Region

#Region "Local"

    Property PartyLedgerName() As String
    Property Buyer() As String
    Property BasePartyName() As String
    Property BuyerAddress() As String
    Property STNo() As String
    Property FinalDestination() As String
    Property OrderRef() As String 'TagList Type
    Property ShippedBy() As String
    Property ShipDocumentNo() As String
    ''' <summary>
    ''' This due date is a String rather than a Date.
    ''' </summary>
    Property DueDateOfPymt() As String

    'Business-Specific properties (Haven't yet made it to being in ADDRESS classgroup)

    Property SerialNumInPla() As String
    ''' <summary>
    ''' As with DueDateOfPymt, these date-times are Strings, which leaves formatting and parsing to
    ''' callers.
    ''' </summary>
    Property DateTimeofInvoice() As String
    Property DateTimeofRemoval() As String

#End Region

#End Region


    ''' <summary>
    ''' These shipping and port fields are declared outside the regions but are settable Strings
    ''' like the rest.
    ''' </summary>
    Property PlaceOfReceipt() As String
    Property PortOfDischarge() As String
    Property PortOfLoading() As String
    Property ShipVesselNo() As String
    Property DestinationCountry() As String
End Interface
