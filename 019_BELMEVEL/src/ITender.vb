''' <summary>
''' ITender
''' </summary>
''' <remarks></remarks>
Public Interface ITender
    Inherits IBaseMasterEntity
#Region "Properties"
    Property TenderName() As String
    ''' <summary>
    ''' Each tender points to a ledger and a currency.
    ''' </summary>
    Property Ledger() As ILedger
    Property Currency() As ICurrency
    Property AdditionalDetailType() As eAdditionalDetailType
    ''' <summary>
    ''' Integer position for listing tenders. The contract sets no range or uniqueness.
    ''' </summary>
    Property DisplayOrder() As Integer

    Property IsInActive() As Boolean
    ''' <summary>
    ''' Mask string stored with the tender. This contract does not define its format.
    ''' </summary>
    Property ValidationMask() As String
    ReadOnly Property RemoteID() As String
#End Region
    Sub SaveAs(ByVal newName As String)
#Region "View"
    ReadOnly Property View() As ITenderView
#End Region

End Interface

''' <summary>
''' View whose only member of its own is the factory for new tenders.
''' </summary>
Public Interface ITenderView
    Inherits IBaseMasterView

#Region "Methods"
    Function CreateTender() As ITender
#End Region

End Interface
