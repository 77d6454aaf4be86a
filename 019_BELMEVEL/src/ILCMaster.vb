''' <summary>
''' An LC master record: a name, an optional parent LC, four Maintain switches and five child
''' collections (alias, transaction, costing, material receiving, indent). Each collection is
''' exposed as a view with a matching Create...Row factory that returns that view's row type. The
''' master also carries flat material-receiving fields and a DataTable of transaction rows for
''' screens that work on the master directly. ILCMasterView adds the CreateLCMaster factory to the
''' base master view.
''' </summary>
Public Interface ILCMaster
    Inherits IBaseMasterEntity

#Region "Properties"
    Property LCName() As String

    Property ParentLCMaster() As ILCMaster

    Property MaintainIndentInformation() As Boolean

    Property MaintainLCTransactionDetails() As Boolean

    Property MaintainCostingDetails() As Boolean

    Property MaintainMaterialReceivingDetails() As Boolean
#End Region

#Region "Views"
    ''' <summary>
    ''' Shadows hides the base entity's View, so code holding an ILCMaster gets the typed
    ''' ILCMasterView, while code holding the base interface still reaches the base member.
    ''' </summary>
    Shadows ReadOnly Property View() As ILCMasterView
    Sub SaveAs(ByVal newName As String)

    ReadOnly Property RemoteID() As String

    ReadOnly Property [Alias]() As IAliasLCMasterView
    Function CreateAliasRow() As IAliasLCMaster

    ReadOnly Property TransactionDetails() As ILCTransactionDetailsView
    Function CreateTransactionDetailsRow() As ILCTransactionDetails

    ReadOnly Property CostingDetails() As ILCCostingDetailsView
    Function CreateCostingDetailsRow() As ILCCostingDetails

    ReadOnly Property MaterialReceivingDetails() As ILCMaterialReceivingDetailsView
    Function CreateMaterialReceivingDetailsRow() As ILCMaterialReceivingDetails

    ReadOnly Property IndentInformation() As ILCIndentInformationView
    Function CreateIndentInformationRow() As ILCIndentInformation
#End Region

    ''' <summary>The material receiving details the LC screens fill (a date is Nothing until it is set).</summary>
    Property GoodReceivedQty() As Decimal
    ''' <summary>
    ''' These master-level dates are Nullable(Of Date), while the matching fields on
    ''' ILCMaterialReceivingDetails are plain Date, so code moving values between the two must
    ''' handle the empty case.
    ''' </summary>
    Property DateOfGoodsReceived() As Nullable(Of Date)
    Property DateDocSendToPort() As Nullable(Of Date)
    Property CurrencyFixingDate() As Nullable(Of Date)
    Property CurrencyRate() As Decimal
    ''' <summary>
    ''' LocalCurrency is an Integer here, whereas the child row's LocalCurrencyBDT is an ICurrency
    ''' object.
    ''' </summary>
    Property LocalCurrency() As Integer
    Property CommInvoiceQty() As Decimal
    Property CommInvoiceValue() As Decimal
    Property CustomInvoiceValue() As Decimal
    Property BillOfEntryDate() As Nullable(Of Date)
    Property BillOfEntryNo() As String
    Property ClearingDate() As Nullable(Of Date)
    Property InvCoverNoteNo() As String
    Property BLAWBCNDate() As Nullable(Of Date)
    Property BLAWBCNNo() As String
    Property PortOfLoading() As String
    Property CFCompany() As String
    Property VesselName() As String
    Property VoyageNo() As String
    Property CommercialInvNo() As String
    Property CommercialInvDate() As Nullable(Of Date)
    Property CurrencyName() As String
    ''' <summary>The LC's transaction rows (purchase order amounts in base and transaction currency).</summary>
    Function GetTransactionDetails() As DataTable
End Interface

''' <summary>
''' The collection-level view for LC masters; new records come from CreateLCMaster.
''' </summary>
Public Interface ILCMasterView
    Inherits IBaseMasterView

#Region "Create"
    Function CreateLCMaster() As ILCMaster
#End Region

#Region "Delete"

#End Region

End Interface
